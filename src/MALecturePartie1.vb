''' <summary>
''' Runs a picture-and-sound reading drill. On load, the form fills a hidden ListView from a
''' pipe-separated text file, one row per line. Each click on BtnSuivant or Button1 draws a random
''' row index into the shared field i. It brings forward the picture control tied to that index and
''' copies that row's first field into NomImage. A later click on BtnRead plays the WAV tied to the
''' same i, so the line order in the file must match the fixed order of picture branches and sound
''' players, index 0 through 51. Every click handler also hides the masquer control.
''' </summary>
Public Class MALecturePartie1

    ''' <summary>
    ''' One SoundPlayer per index, created with the form; the constructor only stores the path, and
    ''' the WAV is read when play is first called. Declared with Dim and no As clause, these fields
    ''' are Object, so the play calls in BtnRead_Click are bound at run time.
    ''' </summary>
    Dim sonane = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonane.wav")
    Dim sonaigle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonaigle.wav")
    Dim sonananas = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonananas.wav")
    Dim sonabeille = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonabeille.wav")
    Dim sonbaffle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonbaffle.wav")
    Dim sonballon = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonballon.wav")
    Dim sonbanane = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonbanane.wav")
    Dim sonbarrage = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonbarrage.wav")
    Dim sonbateau = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonbateau.wav")
    Dim sonbeignet = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonbeignet.wav")
    Dim sonbuffle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonbuffle.wav")
    Dim soncacao = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncacao.wav")
    Dim soncafe = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncafe.wav")
    Dim soncameroun = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncameroun.wav")
    Dim soncamion = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncamion.wav")
    Dim soncanard = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncanard.wav")
    Dim sonchameau = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonchameau.wav")
    Dim sonchamp = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonchamp.wav")
    Dim sonchat = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonchat.wav")
    Dim sonchefferie = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonchefferie.wav")
    Dim soncheval = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncheval.wav")
    Dim sonchevre = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonchevre.wav")
    Dim sonchien = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonchien.wav")
    Dim sonchute = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonchute.wav")
    Dim soncleUSB = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncleUSB.wav")
    Dim soncoq = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soncoq.wav")
    Dim sondaim = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sondaim.wav")
    Dim sondaine = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sondaine.wav")
    Dim sondindon = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sondindon.wav")
    Dim sondrapeau = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sondrapeau.wav")
    Dim sonecureuil = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonecureuil.wav")
    Dim sonelephant = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonelephant.wav")
    Dim sonfleur = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonfleur.wav")
    Dim sonforet = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonforet.wav")
    Dim sonfourmi = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonfourmi.wav")
    Dim sonfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonfruit.wav")
    Dim songateau = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\songateau.wav")
    Dim songirafe = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\songirafe.wav")
    Dim sonhuile = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonhuile.wav")
    Dim sonile = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonile.wav")
    Dim soninsecte = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\soninsecte.wav")
    Dim sonlait = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonlait.wav")
    Dim sonlapin = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonlapin.wav")
    Dim sonlievre = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonlievre.wav")
    Dim sonlion = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonlion.wav")
    Dim sonmanege = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonmanege.wav")
    Dim sonmangue = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonmangue.wav")
    Dim sonmontagne = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonmontagne.wav")
    Dim sonmouton = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonmouton.wav")
    Dim sonmusee = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonmusee.wav")
    Dim sonoeuf = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonoeuf.wav")
    ''' <summary>
    ''' The 52 players, sonane through sonoiseau, run in the same order as the index branches in
    ''' both click handlers, so index 51 is the last one with a sound.
    ''' </summary>
    Dim sonoiseau = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\Anglais\Lecture\PARTIE1\sonoiseau.wav")

    ''' <summary>
    ''' Fallback path for Fill_TreeView1 when it receives an empty path; Load passes the same file
    ''' explicitly.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\ListOfAnimals.txt"
    ''' <summary>
    ''' i holds the index of the last drawn row and is read by both BtnSuivant_Click and
    ''' BtnRead_Click. It starts at 0, so clicking BtnRead before any draw plays sonane. y holds the
    ''' row count used for the draw.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem

    ''' <summary>
    ''' Runs once before the form is first shown and loads the row data that every later draw
    ''' depends on.
    ''' </summary>
    Private Sub MALecturePartie1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        masquer.Visible = True
        ' The ListView only serves as a store of rows for the random draw, so it stays hidden
        ' while masquer is shown over the form.
        ListView1.Visible = False
        ' The window title is taken from the assembly name rather than set per form.
        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean result is not checked; if loading fails, the list stays empty and
        ' BtnSuivant_Click shows its not-available message instead of drawing.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\ListOfAnimals.txt", "|")
    End Sub
    ''' <summary>
    ''' Reads the file line by line, splits each line on the separator and adds one ListViewItem per
    ''' line, so list row k holds file line k+1. It returns True when reading ends normally. Any
    ''' exception is caught and dropped, which returns False and leaves any rows already added in
    ''' place.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\ListOfAnimals.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim liV As ListViewItem
        Dim arrText As New ArrayList
        ' The result starts False and only becomes True after the whole Try block has run, so any
        ' exception part-way through leaves it False.
        Fill_TreeView1 = False
        Try

            Dim sReader As System.IO.StreamReader
            Dim str As String
            str = ""
            ' Len returns 0 for both an empty string and Nothing, so either falls back to
            ' textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever the caller passes, the separator is always reset to a pipe here.
            sSeperator = "|"
            ' Opening the reader throws if the file cannot be opened, and control goes straight to
            ' the Catch with the result still False.
            sReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ' Details view, grid lines and full-row selection only affect display; the draw
                ' logic uses just the row positions.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file. The loop tests after each read, and the
                ' inner If keeps that final Nothing from becoming a row.
                Do
                    str = sReader.ReadLine()
                    If Not str Is Nothing Then
                        ' A line such as a|b|c yields three fields. A blank line yields one empty
                        ' field and still becomes a row, taking up an index and shifting every
                        ' later line's index by one.
                        sText = str.Split(sSeperator)
                        ' The first field becomes the item's Text, which NomImage shows later; the
                        ' remaining fields become subitems.
                        liV = New ListViewItem(sText)
                        ListView1.Items.Add(liV)
                    End If
                Loop While Not str Is Nothing
                ' Closing is only reached on the normal path through the loop.
                sReader.Close()
            End If
            Fill_TreeView1 = True
        Catch ex As System.Exception

        End Try
    End Function

    ''' <summary>
    ''' Handles clicks on both BtnSuivant and Button1; a Button1 click also runs Button1_Click.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click, Button1.Click
        ' Hides masquer so that the picture about to be brought forward is not covered.
        masquer.Visible = False
        ' Randomize seeds Rnd from the system timer, so each run of the program gives a different
        ' sequence of draws.
        Randomize()
        ' With no rows there is nothing to draw; i keeps its previous value, so BtnRead replays
        ' the last sound, or sonane if no draw has happened.
        If (ListView1.Items.Count = 0) Then
            Call MsgBox("Rubrique pas encore disponible")
            Exit Sub
        Else
            y = ListView1.Items.Count 'nombre d'éléments que compte la ListView       
            ' Rnd returns a value from 0 up to but not including 1, so Int(y * Rnd()) falls
            ' between 0 and y - 1. For example, y = 52 and Rnd = 0.5 give 26, the daim branch; Rnd
            ' = 0.999 gives 51.948, truncated to 51.
            i = Int(y * Rnd() + 0)

        End If
        ' Each branch ties one index to one picture control. Pictures are made visible but never
        ' hidden here, so earlier ones stay underneath and BringToFront puts the current one on
        ' top. An index of 52 or more matches no branch, leaving the previous picture and caption
        ' unchanged.
        If i = 0 Then
            Ane.Visible = True
            Ane.BringToFront()
            ' The caption is the first field of the drawn row, the same row whose sound
            ' BtnRead_Click plays for this i.
            NomImage.Text = ListView1.Items.Item(i).Text

        End If
        If i = 1 Then
            aigle.Visible = True
            aigle.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 2 Then
            ananas.Visible = True
            ananas.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 3 Then
            abeille.Visible = True
            abeille.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 4 Then
            baffle.Visible = True
            baffle.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 5 Then
            Ballon.Visible = True
            Ballon.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 6 Then
            banane.Visible = True
            banane.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 7 Then
            barrage.Visible = True
            barrage.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 8 Then
            bateau.Visible = True
            bateau.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 9 Then
            beignet.Visible = True
            beignet.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        ' Every branch repeats the same three steps. A new entry needs the next index here, a
        ' player field and a BtnRead_Click branch with that index, and a line at the same position
        ' in the text file.
        If i = 10 Then
            buffle.Visible = True
            buffle.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 11 Then
            cacao.Visible = True
            cacao.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 12 Then
            cafe.Visible = True
            cafe.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 13 Then
            cameroun.Visible = True
            cameroun.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 14 Then
            camion.Visible = True
            camion.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 15 Then
            canard.Visible = True
            canard.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 16 Then
            chameau.Visible = True
            chameau.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 17 Then
            champ.Visible = True
            champ.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 18 Then
            chat.Visible = True
            chat.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 19 Then
            chefferie.Visible = True
            chefferie.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 20 Then
            cheval.Visible = True
            cheval.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 21 Then
            chevre.Visible = True
            chevre.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 22 Then
            chien.Visible = True
            chien.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 23 Then
            chute.Visible = True
            chute.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 24 Then
            cleUSB.Visible = True
            cleUSB.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 25 Then
            coq.Visible = True
            coq.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 26 Then
            daim.Visible = True
            daim.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 27 Then
            daine.Visible = True
            daine.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 28 Then
            dindon.Visible = True
            dindon.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 29 Then
            drapeau.Visible = True
            drapeau.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 30 Then
            ecureuil.Visible = True
            ecureuil.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        ' From here on, the indices keep running in the same alphabetical sequence as the player
        ' fields declared at the top of the class.
        If i = 31 Then
            elephant.Visible = True
            elephant.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 32 Then
            fleur.Visible = True
            fleur.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 33 Then
            foret.Visible = True
            foret.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 34 Then
            fourmi.Visible = True
            fourmi.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 35 Then
            fruit.Visible = True
            fruit.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 36 Then
            gateau.Visible = True
            gateau.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 37 Then
            girafe.Visible = True
            girafe.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 38 Then
            huile.Visible = True
            huile.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 39 Then
            ile.Visible = True
            ile.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 40 Then
            insecte.Visible = True
            insecte.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 41 Then
            lait.Visible = True
            lait.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text

        End If

        If i = 42 Then
            lapin.Visible = True
            lapin.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 43 Then
            lievre.Visible = True
            lievre.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 44 Then
            lion.Visible = True
            lion.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 45 Then
            manege.Visible = True
            manege.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 46 Then
            mangue.Visible = True
            mangue.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 47 Then
            montagne.Visible = True
            montagne.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 48 Then
            mouton.Visible = True
            mouton.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 49 Then
            musee.Visible = True
            musee.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        If i = 50 Then
            oeuf.Visible = True
            oeuf.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
        ' Index 51 is the highest index with a picture; a file with fewer than 52 lines can never
        ' reach the upper branches.
        If i = 51 Then
            oiseau.Visible = True
            oiseau.BringToFront()
            NomImage.Text = ListView1.Items.Item(i).Text
        End If
    End Sub

    ''' <summary>
    ''' Plays the sound for the current i. Because i only changes in BtnSuivant_Click, repeated
    ''' clicks replay the same word until a new draw. SoundPlayer.Play returns at once and plays on
    ''' another thread.
    ''' </summary>
    Private Sub BtnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRead.Click
        ' Hides masquer here as well, since BtnRead can be clicked before any draw.
        masquer.Visible = False
        ' The index-to-sound order must match the picture branches, so the sound heard matches the
        ' picture on top and the caption in NomImage.
        If i = 0 Then
            sonane.play()
        End If
        If i = 1 Then
            sonaigle.play()
        End If
        If i = 2 Then
            sonananas.play()
        End If
        If i = 3 Then
            sonabeille.play()
        End If
        If i = 4 Then
            sonbaffle.play()
        End If
        If i = 5 Then
            sonballon.play()
        End If
        If i = 6 Then
            sonbanane.play()
        End If
        If i = 7 Then
            sonbarrage.play()
        End If
        If i = 8 Then
            sonbateau.play()
        End If
        If i = 9 Then
            sonbeignet.play()
        End If
        If i = 10 Then
            sonbuffle.play()
        End If
        If i = 11 Then
            soncacao.play()
        End If
        If i = 12 Then
            soncafe.play()
        End If
        If i = 13 Then
            soncameroun.play()
        End If
        If i = 14 Then
            soncamion.play()
        End If
        If i = 15 Then
            soncanard.play()
        End If
        If i = 16 Then
            sonchameau.play()
        End If
        If i = 17 Then
            sonchamp.play()
        End If
        If i = 18 Then
            sonchat.play()
        End If
        If i = 19 Then
            sonchefferie.play()
        End If
        If i = 20 Then
            soncheval.play()
        End If
        If i = 21 Then
            sonchevre.play()
        End If
        If i = 22 Then
            sonchien.play()
        End If
        If i = 23 Then
            sonchute.play()
        End If
        If i = 24 Then
            soncleUSB.play()
        End If
        If i = 25 Then
            soncoq.play()
        End If
        If i = 26 Then
            sondaim.play()
        End If
        If i = 27 Then
            sondaine.play()
        End If
        If i = 28 Then
            sondindon.play()
        End If
        If i = 29 Then
            sondrapeau.play()
        End If
        If i = 30 Then
            sonecureuil.play()
        End If
        If i = 31 Then
            sonelephant.play()
        End If
        If i = 32 Then
            sonfleur.play()
        End If
        If i = 33 Then
            sonforet.play()
        End If
        If i = 34 Then
            sonfourmi.play()
        End If
        If i = 35 Then
            sonfruit.play()
        End If
        If i = 36 Then
            songateau.play()
        End If
        If i = 37 Then
            songirafe.play()
        End If
        If i = 38 Then
            sonhuile.play()
        End If
        If i = 39 Then
            sonile.play()
        End If
        If i = 40 Then
            soninsecte.play()
        End If
        If i = 41 Then
            sonlait.play()
        End If
        If i = 42 Then
            sonlapin.play()
        End If
        If i = 43 Then
            sonlievre.play()
        End If
        If i = 44 Then
            sonlion.play()
        End If
        If i = 45 Then
            sonmanege.play()
        End If
        If i = 46 Then
            sonmangue.play()
        End If
        If i = 47 Then
            sonmontagne.play()
        End If
        If i = 48 Then
            sonmouton.play()
        End If
        If i = 49 Then
            sonmusee.play()
        End If
        If i = 50 Then
            sonoeuf.play()
        End If
        ' As with the pictures, an index above 51 matches no branch, and the click plays nothing.
        If i = 51 Then
            sonoiseau.play()
        End If
    End Sub

    ''' <summary>
    ''' Runs in addition to BtnSuivant_Click on a Button1 click, so that first click also draws a
    ''' picture.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        masquer.Visible = False
        ' Hiding Button1 makes it usable once; after that, new draws come only from BtnSuivant.
        Button1.Visible = False
    End Sub

End Class
