Partial Public Class PrimaryDevoirCultureGenerale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On load, the handler fills ListView1 to ListView5 from five pipe-separated files under
    ''' chemin, hides the result widgets, and then starts a first question and its countdown. Each
    ''' file must exist and have enough rows, because the index reads below throw on a missing row.
    ''' </summary>
    Private Sub PrimaryDevoirCultureGenerale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        'Fichier DEVOIR
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        '******************************************************************************

        'MatiereFait
        Me.Text = My.Application.Info.AssemblyName
        ' ListView2 comes from the subject file. Row 5's first column becomes the subject name, so
        ' that file needs at least six lines.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        '******************************************************************************

        'Lesson
        Me.Text = My.Application.Info.AssemblyName
        ' ListView3 comes from the lesson file. Row 0 must have at least five fields, because its
        ' fifth becomes the lesson name.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        '******************************************************************************

        'Reponse
        Me.Text = My.Application.Info.AssemblyName
        ' ListView4 holds the result options. Row 0 gives the success remark, its points and the
        ' countdown start. Row 1 gives the failure remark and its points. Every handler here reads
        ' both rows.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        '*******************************************************************************

        'Devoir
        Me.Text = My.Application.Info.AssemblyName
        ' ListView5 is the question bank. Each row needs the question in column 0 and its expected
        ' answer in column 1.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionCultureGenerale.txt", "|")

        '***************************************************************************************************

        NiveauFait.Items.Add("1")
        ' The only level is selected, so NiveauFait.Text has a value to record with each result.
        NiveauFait.Text = NiveauFait.Items(0)

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Each value set here is copied into every record row, so subject and lesson stay fixed
        ' for the whole session.
        MatiereFait.Text = ListView2.Items(5).SubItems(0).Text

        LessonFait.Text = ListView3.Items(0).SubItems(4).Text


        PrimaryQuestionCultureGenerale = ListView5.Items(i)


        Timer1.Start()
        ' Timer1 is a Forms timer, so its Tick runs on the UI thread and cannot fire before this
        ' handler returns. Chrono is therefore set before the first tick.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        'OPERATION MATHEMATIQUE

        Randomize()
        Dim Valeur1 As Integer
        ' Valeur1 runs from 0 to 19 and Nombre2 from 1 to 100, and Nombre1 is their product: 37
        ' and 12 give 444. The question shown and the answer checked come from ListView5, not from
        ' these fields.
        Valeur1 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'pour génerer la question
        Nombre1.Text = Nombre2.Text * Valeur1         'pour génerer la réponse

        'Fin de l'operation mathématique

        i = ListView5.Items.Count                      '√√√√
        ' Int of Count * Rnd gives 0 to Count - 1, because Rnd stays below 1. An empty bank gives
        ' 0, and the lookup then throws.
        i = Int(i * (Rnd() + 0))                      '√√√√
        PrimaryQuestionCultureGenerale = ListView5.Items(i)
        OperationFait.Text = PrimaryQuestionCultureGenerale.SubItems(0).Text
        ' Tampon1Ok holds the expected answer as text. It is compared character for character with
        ' what the pupil types, so spacing and punctuation must match the bank.
        Tampon1Ok.Text = PrimaryQuestionCultureGenerale.SubItems(1).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' These settings switch from the hidden start state to answering: the answer box is
        ' enabled, and the check button stays off until the pupil types.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""

    End Sub
    ''' <summary>
    ''' Reads sPath line by line, splits each line on the pipe and adds one ListView1 row per line,
    ''' with the first field as item text and the rest as subitems. It returns True when no
    ''' exception occurs. Any failure is swallowed: the result is False, and the rows read so far
    ''' are kept.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        '' Lit en entiér un fichier ligne par ligne et le remplit dans le listview
        Fill_TreeView = False
        Dim sText() As String
        Dim alRowCounter As New ArrayList
        Dim lvwNewItem As ListViewItem
        Dim sr As IO.StreamReader
        Dim sTmp As String
        Try
            sTmp = ""

            ' An empty path falls back to textfile1. The separator argument is replaced by a pipe,
            ' so another separator passed in has no effect.
            If Len(sPath) = 0 Then sPath = textfile1
            ''the reader to read the textfile
            sSeperator = "|"
            ' The reader opens before the existence check, so a missing file throws here and the
            ' function returns False. The check below is reached only for files that exist.
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ''if the file exists
                ''display in the listview in the Details View (a table)
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop. A blank line adds
                ' a row whose single field is empty.
                Do
                    sTmp = sr.ReadLine()
                    If Not (sTmp Is Nothing) Then
                        sText = sTmp.Split(CChar(sSeperator))
                        lvwNewItem = New ListViewItem(sText)
                        Me.ListView1.Items.Add(lvwNewItem)
                    End If

                Loop While Not (sTmp Is Nothing)
                '' close file
                sr.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView2, with textfile2 for an empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        '' Lit en entiér un fichier ligne par ligne et le remplit dans le listview
        Fill_TreeView2 = False
        Dim sText() As String
        Dim alRowCounter As New ArrayList
        Dim lvwNewItem As ListViewItem
        Dim sr As IO.StreamReader
        Dim sTmp As String
        Try
            sTmp = ""
            If Len(sPath) = 0 Then sPath = textfile2
            ''the reader to read the textfile
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) Then
                ''if the file exists
                ''display in the listview in the Details View (a table)
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If Not (sTmp Is Nothing) Then
                        sText = sTmp.Split(CChar(sSeperator))
                        lvwNewItem = New ListViewItem(sText)
                        Me.ListView2.Items.Add(lvwNewItem)
                    End If

                Loop While Not (sTmp Is Nothing)
                '' close file
                sr.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView3, with textfile3 for an empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        '' Lit en entiér un fichier ligne par ligne et le remplit dans le listview
        Fill_TreeView3 = False
        Dim sText() As String
        Dim alRowCounter As New ArrayList
        Dim lvwNewItem As ListViewItem
        Dim sr As IO.StreamReader
        Dim sTmp As String
        Try
            sTmp = ""
            If Len(sPath) = 0 Then sPath = textfile3
            ''the reader to read the textfile
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ''if the file exists
                ''display in the listview in the Details View (a table)
                Me.ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If Not (sTmp Is Nothing) Then
                        sText = sTmp.Split(CChar(sSeperator))
                        lvwNewItem = New ListViewItem(sText)
                        Me.ListView3.Items.Add(lvwNewItem)
                    End If

                Loop While Not (sTmp Is Nothing)
                '' close file
                sr.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView4, with textfile4 for an empty path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        '' Lit en entiér un fichier ligne par ligne et le remplit dans le listview
        Fill_TreeView4 = False
        Dim sText() As String
        Dim alRowCounter As New ArrayList
        Dim lvwNewItem As ListViewItem
        Dim sr As IO.StreamReader
        Dim sTmp As String
        Try
            sTmp = ""
            If Len(sPath) = 0 Then sPath = textfile4
            ''the reader to read the textfile
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ''if the file exists
                ''display in the listview in the Details View (a table)
                Me.ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If Not (sTmp Is Nothing) Then
                        sText = sTmp.Split(CChar(sSeperator))
                        lvwNewItem = New ListViewItem(sText)
                        Me.ListView4.Items.Add(lvwNewItem)
                    End If

                Loop While Not (sTmp Is Nothing)
                '' close file
                sr.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView5, with textfile5 for an empty path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        '' Lit en entiér un fichier ligne par ligne et le remplit dans le listview
        Fill_TreeView5 = False
        Dim sText() As String
        Dim alRowCounter As New ArrayList
        Dim lvwNewItem As ListViewItem
        Dim sr As IO.StreamReader
        Dim sTmp As String
        Try
            sTmp = ""
            If Len(sPath) = 0 Then sPath = textfile5
            ''the reader to read the textfile
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ''if the file exists
                ''display in the listview in the Details View (a table)
                Me.ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True
                Do
                    sTmp = sr.ReadLine()
                    If Not (sTmp Is Nothing) Then
                        sText = sTmp.Split(CChar(sSeperator))
                        lvwNewItem = New ListViewItem(sText)
                        Me.ListView5.Items.Add(lvwNewItem)
                    End If

                Loop While Not (sTmp Is Nothing)
                '' close file
                sr.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try

    End Function

	''' <summary>
	''' Checks the typed answer against Tampon1Ok, shows success or failure, and takes the remark,
	''' points and time from ListView4. It then appends a fifteen-column row to ListView1 and
	''' rewrites textfile1 with every row.
	''' </summary>
	Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
		ReponseOk.Text = Tampon1Ok.Text
		EnonceFait.Text = Reponse.Text
		ReponseEnonce.Text = ReponseOk.Text
		Dim item As ListViewItem

		' The comparison is an exact text match, so an answer with a trailing space does not equal
		' the same answer without one.
		If Reponse.Text = Tampon1Ok.Text Then

			Timer1.Stop()

			ImageTrouver.Visible = True
			TexteTrouver.Visible = True
			ImageRater.Visible = False
			TexteRater.Visible = False
			TempsFini.Visible = False
			Reponse.Enabled = False
			Reponse2.Enabled = False
			Nombre2.Visible = True
			ImageTrouver.Visible = True

			TexteTrouver.Visible = True
			ImageRater.Visible = False
			TexteRater.Visible = False
			TempsFini.Visible = False
			Reponse.Enabled = False
			BtnOperation.Enabled = True
			NiveauFait.Enabled = True

			' Row 0 of ListView4 gives the success remark and points. Temps is the start value
			' minus the time left: a start of 30 with 18 left gives 12.
			Observation.Text = ListView4.Items(0).SubItems(0).Text
			Point.Text = ListView4.Items(0).SubItems(1).Text
			Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

		End If

		' This condition is the exact opposite of the one above, so only one block runs. Both stop
		' the timer, so no tick can end the question after a check.
		If Reponse.Text <> Tampon1Ok.Text Then

			Timer1.Stop()
			ImageRater.Visible = True
			TexteRater.Visible = True
			ImageTrouver.Visible = False
			TexteTrouver.Visible = False
			TempsFini.Visible = False
			Reponse.Enabled = False
			Reponse2.Enabled = False

			ImageTrouver.Visible = False

			TexteTrouver.Visible = False

			TempsFini.Visible = False
			BtnOperation.Enabled = True
			NiveauFait.Enabled = True
			Reponse.Enabled = False

			Observation.Text = ListView4.Items(1).SubItems(0).Text
			Point.Text = ListView4.Items(1).SubItems(1).Text
			Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


		End If

		'### Enregistrer devoir ###
		If ListView1.Items.Count = 0 Then
			' The row columns are date, user, subject, lesson, level, question, encrypted answer,
			' encrypted expected answer, typed statement, expected statement, remark, time,
			' points, Reste and ResteOk. The writer below reads all fifteen.
			item = ListView1.Items.Add(DateDuJour.Text)
			item.SubItems.Add(NomUtilisateur.Text)
			item.SubItems.Add(MatiereFait.Text)
			item.SubItems.Add(LessonFait.Text)
			item.SubItems.Add(NiveauFait.Text)
			item.SubItems.Add(OperationFait.Text)

			' Both answers are DES-encrypted, with the key literal as key and IV. Base64 output
			' has no pipes or line breaks, so it fits in a field of the pipe-separated file.
			Dim msg As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
			Dim sKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
			Dim prov As New System.Security.Cryptography.DESCryptoServiceProvider()
			prov.Key = sKey
			prov.IV = sKey
			Dim encryptor As System.Security.Cryptography.ICryptoTransform = prov.CreateEncryptor()
			Dim encryptBuffer As Byte() = encryptor.TransformFinalBlock(msg, 0, msg.Length)
			reponseCoder = System.Convert.ToBase64String(encryptBuffer)
			item.SubItems.Add(reponseCoder)

			Dim Okmsg As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
			Dim OksKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
			Dim Okprov As New System.Security.Cryptography.DESCryptoServiceProvider()
			Okprov.Key = OksKey
			Okprov.IV = OksKey
			Dim Okencryptor As System.Security.Cryptography.ICryptoTransform = Okprov.CreateEncryptor()
			Dim OkencryptBuffer As Byte() = Okencryptor.TransformFinalBlock(Okmsg, 0, Okmsg.Length)
			reponseOkCoder = System.Convert.ToBase64String(OkencryptBuffer)
			item.SubItems.Add(reponseOkCoder)

			item.SubItems.Add(EnonceFait.Text)
			item.SubItems.Add(ReponseEnonce.Text)
			item.SubItems.Add(Observation.Text)
			item.SubItems.Add(Temps.Text)
			item.SubItems.Add(Point.Text)
			item.SubItems.Add(Reste.Text)
			item.SubItems.Add(ResteOk.Text)
			item = Nothing
		Else

			' This branch builds the same row as the one above, so both must change together.
			item = ListView1.Items.Add(DateDuJour.Text)
			item.SubItems.Add(NomUtilisateur.Text)
			item.SubItems.Add(MatiereFait.Text)
			item.SubItems.Add(LessonFait.Text)
			item.SubItems.Add(NiveauFait.Text)
			item.SubItems.Add(OperationFait.Text)

			Dim encryptBuffer3 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
			Dim sKey3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
			Dim prov3 As New System.Security.Cryptography.DESCryptoServiceProvider()
			prov3.Key = sKey3
			prov3.IV = sKey3
			Dim encryptor3 As System.Security.Cryptography.ICryptoTransform = prov3.CreateEncryptor()
			Dim encryptBuffer6 As Byte() = encryptor3.TransformFinalBlock(encryptBuffer3, 0, encryptBuffer3.Length)
			reponseCoder = System.Convert.ToBase64String(encryptBuffer6)
			item.SubItems.Add(reponseCoder)

			Dim encryptBuffer4 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
			Dim sKey4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
			Dim prov4 As New System.Security.Cryptography.DESCryptoServiceProvider()
			prov4.Key = sKey4
			prov4.IV = sKey4
			Dim encryptor4 As System.Security.Cryptography.ICryptoTransform = prov4.CreateEncryptor()
			Dim encryptBuffer7 As Byte() = encryptor4.TransformFinalBlock(encryptBuffer4, 0, encryptBuffer4.Length)

			reponseOkCoder = System.Convert.ToBase64String(encryptBuffer7)
			item.SubItems.Add(reponseOkCoder)


			item.SubItems.Add(EnonceFait.Text)
			item.SubItems.Add(ReponseEnonce.Text)
			item.SubItems.Add(Observation.Text)
			item.SubItems.Add(Temps.Text)
			item.SubItems.Add(Point.Text)
			item.SubItems.Add(Reste.Text)
			item.SubItems.Add(ResteOk.Text)
			item = Nothing
		End If

		' DateDuJour is refreshed for the next record only after this row has captured the old
		' value.
		DateDuJour.Text = DateTime.Now
		NomUtilisateur.Text = Identification.Login.Text


		' Clearing happens after the row is stored. Doing it earlier would record empty fields.
		OperationFait.Text = ""
		Reponse.Text = ""
		ReponseOk.Text = ""
		EnonceFait.Text = ""
		ReponseEnonce.Text = ""
		Observation.Text = ""
		Point.Text = ""
		Reste.Text = ""
		Nombre1.Text = ""
		Nombre2.Text = ""

		' Opening the writer on textfile1 overwrites it. Every row must have fifteen columns, or
		' SubItems(14) throws partway through the write and leaves the file cut short.
		Dim enr As New IO.StreamWriter(textfile1)


		' The loop reuses item, which was reset to Nothing after adding the new row.
		For Each item In ListView1.Items

			enr.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
		Next
		enr.Close()

		' BtnOperation and NiveauFait were re-enabled in both result blocks above, so the pupil
		' can request the next question.
		BtnReponse.Enabled = False
	End Sub

	''' <summary>
	''' Repeats the question setup from the load handler: it restarts the countdown from ListView4,
	''' picks a random ListView5 row, stores its answer in Tampon1Ok and puts the form back in the
	''' answering state.
	''' </summary>
	Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
		Timer1.Start()
		Chrono.Text = ListView4.Items(0).SubItems(2).Text
		'################################ OPERATION MATHEMATIQUE ###########################################################


		Randomize()
		Dim Valeur1 As Integer
		Valeur1 = Int(20 * (Rnd() + 0))
		Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'pour génerer la question
		Nombre1.Text = Nombre2.Text * Valeur1         'pour génerer la réponse


		'################################# FIN OPERATION MATHEMATIQUE ####################################################################################
		i = ListView5.Items.Count                      '√√√√
		' The index range is 0 to Count - 1, as in the load handler. An empty bank makes the
		' lookup below throw.
		i = Int(i * (Rnd() + 0))                      '√√√√
		PrimaryQuestionCultureGenerale = ListView5.Items(i)
		OperationFait.Text = PrimaryQuestionCultureGenerale.SubItems(0).Text
		Tampon1Ok.Text = PrimaryQuestionCultureGenerale.SubItems(1).Text

		ImageRater.Visible = False
		ImageTrouver.Visible = False
		TexteRater.Visible = False
		TexteTrouver.Visible = False
		TempsFini.Visible = False
		masquer.Visible = False
		BtnOperation.Enabled = False
		BtnReponse.Enabled = False
		Reponse.Enabled = True
		' Reste is enabled but hidden and then cleared, so its column is recorded empty unless
		' other code fills it.
		Reste.Enabled = True
		NiveauFait.Enabled = False
		Reste.Visible = False
		Chrono.Visible = True
		ReponseOk.Text = ""
		Reponse.Text = ""
		Reste.Text = ""

	End Sub

	''' <summary>
	''' Lowers Chrono on each tick. At zero, the handler records the question as missed with
	''' ListView4 row 1 and saves the same fifteen-column row as BtnReponse_Click.
	''' </summary>
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

		' The text is converted to a number, decremented and stored back as text. Text that is not
		' numeric throws here.
		Chrono.Text -= 1
		If Chrono.Text = 0 Then
			Timer1.Stop()
			' The expected answer is copied for display and recording before the fields are
			' cleared below.
			ReponseOk.Text = Tampon1Ok.Text
			EnonceFait.Text = Reponse.Text
			ReponseEnonce.Text = ReponseOk.Text
			ImageRater.Visible = True
			TempsFini.Visible = True

			ImageTrouver.Visible = False
			TexteTrouver.Visible = False

			Reponse.Enabled = False

			NiveauFait.Enabled = True

			Dim item As ListViewItem

			Observation.Text = ListView4.Items(1).SubItems(0).Text
			Point.Text = ListView4.Items(1).SubItems(1).Text
			' Chrono is 0 here, so the time recorded equals the full countdown from row 0.
			Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

			' This builds the same row layout as BtnReponse_Click, so the two must stay in step
			' for the file writer.
			If ListView1.Items.Count = 0 Then
				item = ListView1.Items.Add(DateDuJour.Text)
				item.SubItems.Add(NomUtilisateur.Text)
				item.SubItems.Add(MatiereFait.Text)
				item.SubItems.Add(LessonFait.Text)
				item.SubItems.Add(NiveauFait.Text)
				item.SubItems.Add(OperationFait.Text)


				Dim msg As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
				Dim sKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
				Dim prov As New System.Security.Cryptography.DESCryptoServiceProvider()
				prov.Key = sKey
				prov.IV = sKey
				Dim encryptor As System.Security.Cryptography.ICryptoTransform = prov.CreateEncryptor()
				Dim encryptBuffer As Byte() = encryptor.TransformFinalBlock(msg, 0, msg.Length)
				reponseCoder = System.Convert.ToBase64String(encryptBuffer)
				item.SubItems.Add(reponseCoder)

				Dim Okmsg As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
				Dim OksKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
				Dim Okprov As New System.Security.Cryptography.DESCryptoServiceProvider()
				Okprov.Key = OksKey
				Okprov.IV = OksKey
				Dim Okencryptor As System.Security.Cryptography.ICryptoTransform = Okprov.CreateEncryptor()
				Dim OkencryptBuffer As Byte() = Okencryptor.TransformFinalBlock(Okmsg, 0, Okmsg.Length)
				reponseOkCoder = System.Convert.ToBase64String(OkencryptBuffer)
				item.SubItems.Add(reponseOkCoder)

				item.SubItems.Add(EnonceFait.Text)
				item.SubItems.Add(ReponseEnonce.Text)
				item.SubItems.Add(Observation.Text)
				item.SubItems.Add(Temps.Text)
				item.SubItems.Add(Point.Text)
				item.SubItems.Add(Reste.Text)
				item.SubItems.Add(ResteOk.Text)
				item = Nothing
			Else
				item = ListView1.Items.Add(DateDuJour.Text)
				item.SubItems.Add(NomUtilisateur.Text)
				item.SubItems.Add(MatiereFait.Text)
				item.SubItems.Add(LessonFait.Text)
				item.SubItems.Add(NiveauFait.Text)
				item.SubItems.Add(OperationFait.Text)

				Dim encryptBuffer3 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
				Dim sKey3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
				Dim prov3 As New System.Security.Cryptography.DESCryptoServiceProvider()
				prov3.Key = sKey3
				prov3.IV = sKey3
				Dim encryptor3 As System.Security.Cryptography.ICryptoTransform = prov3.CreateEncryptor()
				Dim encryptBuffer6 As Byte() = encryptor3.TransformFinalBlock(encryptBuffer3, 0, encryptBuffer3.Length)
				reponseCoder = System.Convert.ToBase64String(encryptBuffer6)
				item.SubItems.Add(reponseCoder)

				Dim encryptBuffer4 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
				Dim sKey4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
				Dim prov4 As New System.Security.Cryptography.DESCryptoServiceProvider()
				prov4.Key = sKey4
				prov4.IV = sKey4
				Dim encryptor4 As System.Security.Cryptography.ICryptoTransform = prov4.CreateEncryptor()
				Dim encryptBuffer7 As Byte() = encryptor4.TransformFinalBlock(encryptBuffer4, 0, encryptBuffer4.Length)

				reponseOkCoder = System.Convert.ToBase64String(encryptBuffer7)
				item.SubItems.Add(reponseOkCoder)


				item.SubItems.Add(EnonceFait.Text)
				item.SubItems.Add(ReponseEnonce.Text)
				item.SubItems.Add(Observation.Text)
				item.SubItems.Add(Temps.Text)
				item.SubItems.Add(Point.Text)
				item.SubItems.Add(Reste.Text)
				item.SubItems.Add(ResteOk.Text)
				item = Nothing
			End If

			' As in BtnReponse_Click, the date and user are refreshed only after the row has been
			' built.
			DateDuJour.Text = DateTime.Now
			NomUtilisateur.Text = Identification.Login.Text


			OperationFait.Text = ""
			Reponse.Text = ""
			ReponseOk.Text = ""
			EnonceFait.Text = ""
			ReponseEnonce.Text = ""
			Observation.Text = ""
			Point.Text = ""
			Reste.Text = ""
			Nombre1.Text = ""
			Nombre2.Text = ""

			' This overwrites textfile1 with every row, and it needs fifteen columns in each one.
			Dim enr As New IO.StreamWriter(textfile1)
			For Each item In ListView1.Items

				enr.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
			Next
			enr.Close()
			BtnReponse.Enabled = False
			' BtnOperation is re-enabled so a new question can start. NiveauFait was already
			' re-enabled above.
			BtnOperation.Enabled = True

		End If
	End Sub

	''' <summary>
	''' Any text change enables the check button, including deleting everything, so an empty answer
	''' can be checked and compared with the expected one.
	''' </summary>
	Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

		BtnReponse.Enabled = True

	End Sub


End Class
