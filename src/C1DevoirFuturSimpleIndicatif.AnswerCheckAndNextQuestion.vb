Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Partial Public Class C1DevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Base64 text of the encrypted student answer from the last recorded attempt. Each
    ''' click of BtnReponse overwrites it.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Holds the Base64 text of the encrypted expected answer, built the same way as reponseCoder
    ''' and overwritten on each record.
    ''' </summary>
    Dim reponseOkCoder As String

    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Observation and Point are filled from row 0 of ListView4 after a right answer and from row 1
    ''' after a wrong one. Both go into the record.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the time used for the question, computed from the countdown start value minus what
    ''' Chrono shows when the timer is stopped.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the typed answer for the selected category, shows the right or wrong result, adds a
    ''' record of the attempt to ListView1 and rewrites the results file. Inside each category block
    ''' the two sentences are built first, then exactly one of the two If blocks runs, because their
    ''' tests are opposite. With no category selected (SelectedIndex -1), no block runs, yet a
    ''' record is still added from whatever the fields hold.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click


        If NiveauFait.SelectedIndex = 0 Then

            ' ReponseOk is filled from Tampon1Ok, which the question draw set from the category's
            ' fourth column. ReponseOk is what gets encrypted as the expected answer in the record
            ' below.
            ReponseOk.Text = Tampon1Ok.Text
            ' The student's sentence puts the typed answer in place of the category's middle
            ' column. For category 0 it is column 1, then the answer, then column 3, so columns
            ' "A" and "C" with the answer "b" give "AbC".
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(3).Text
            ' The same sentence, but with the expected answer, so the record holds both versions
            ' side by side.
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(3).Text

            ' The match is on the exact text: no trimming or accent handling is done, so an extra
            ' space counts as a wrong answer.
            If Reponse.Text = Tampon1Ok.Text Then

                ' Stopping the timer first freezes Chrono, so the elapsed time computed below uses
                ' the value shown at the moment of the click.
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' The answer boxes are locked so the graded answer cannot be edited. BtnOperation
                ' and NiveauFait are re-enabled below so a new question or another category can
                ' follow.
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

                ' Row 0 of ListView4 holds the remark and points for a right answer. Row 1 holds
                ' those for a wrong answer. Each row needs at least three fields.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both operands are text, so the subtraction converts them to numbers. A start
                ' value of "60" and a Chrono of "42" give 18. Non-numeric text in either one
                ' throws here.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            ' Runs only when the previous block did not, so the result display is set once per
            ' click.
            If Reponse.Text <> Tampon1Ok.Text Then

                ' The timer is stopped in this branch as well, so a wrong answer also freezes the
                ' countdown before the time is measured.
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


                ' A wrong answer takes its remark and points from row 1 of ListView4.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                ' The elapsed time is still measured from row 0's start value, which is the value
                ' the question draw put in Chrono.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Category 1 wraps the answer in columns 5 and 7, following the same 4n+1 and 4n+3
            ' pattern as category 0.
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(7).Text

            ' Like category 0, this compares against Tampon1Ok. ReponseOk was set from it on the
            ' line above, so the outcome is the same either way.
            If Reponse.Text = Tampon1Ok.Text Then

                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False


                BtnOperation.Enabled = True
                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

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

                ' The wrong-answer remark and points again come from row 1, whatever the category.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex = 2 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Category 2 wraps the answer in columns 9 and 11.
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(11).Text

            ' Comparing with ReponseOk gives the same result as comparing with Tampon1Ok, because
            ' ReponseOk was copied from it just above.
            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False

                BtnOperation.Enabled = True
                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            If Reponse.Text <> ReponseOk.Text Then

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

        End If

        If NiveauFait.SelectedIndex = 3 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Category 3 wraps the answer in columns 13 and 15.
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(15).Text

            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False


                BtnOperation.Enabled = True
                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            If Reponse.Text <> ReponseOk.Text Then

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

        End If

        If NiveauFait.SelectedIndex = 4 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Category 4 wraps the answer in columns 17 and 19. A question line shorter than 20
            ' fields throws here.
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(19).Text

            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False


                BtnOperation.Enabled = True
                NiveauFait.Enabled = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            If Reponse.Text <> ReponseOk.Text Then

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

        End If

        ' Both branches build the same row, so an empty list changes nothing in the layout. The
        ' item text at index 0 is the date, and the next subitems fill indices 1 to 5 with user,
        ' subject, lesson, category and question.
        If ListView1.Items.Count = 0 Then

            Dim lvi As ListViewItem
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)

            'La Réponse de l'éleve'

            Dim Reponse1() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' The answer is encrypted with DES in the provider's default CBC mode with PKCS7
            ' padding, using the same bytes as both key and IV. The key text must encode to
            ' exactly 8 UTF-8 bytes, or setting Key throws. Padding adds 1 to 8 bytes, so a 5-byte
            ' answer gives 8 bytes of ciphertext and 12 Base64 characters. An empty answer still
            ' gives 8 bytes.
            Dim keyArray() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider()
            des.Key = keyArray
            des.IV = keyArray
            Dim desenbk As ICryptoTransform = des.CreateEncryptor()
            Dim encReponse As Byte() = desenbk.TransformFinalBlock(Reponse1, 0, Reponse1.Length)
            ' Base64 output uses only letters, digits, "+", "/" and "=", so this field never
            ' contains the "|" that separates fields in the results file.
            reponseCoder = Convert.ToBase64String(encReponse)
            lvi.SubItems.Add(reponseCoder)

            'La Réponse juste'

            Dim ReponseOk1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer goes through the same steps with a second provider built from
            ' the same key. Both encrypted fields can therefore be reversed with one key and IV.
            Dim keyArray1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New DESCryptoServiceProvider()
            des1.Key = keyArray1
            des1.IV = keyArray1
            Dim desenbk1 As ICryptoTransform = des1.CreateEncryptor()
            Dim encReponseOk As Byte() = desenbk1.TransformFinalBlock(ReponseOk1, 0, ReponseOk1.Length)
            reponseOkCoder = Convert.ToBase64String(encReponseOk)
            lvi.SubItems.Add(reponseOkCoder)


            ' These fill indices 8 to 14, so every row built here has 15 fields, which is exactly
            ' what the file writer below reads.
            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reste.Text)
            lvi.SubItems.Add(ResteOk.Text)

            lvi = Nothing

        Else

            ' Same row layout as the empty-list branch: date, five context fields, two encrypted
            ' answers, then the seven result fields.
            Dim lvi As ListViewItem
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)

            'La Réponse de l'éleve


            Dim Reponse1() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim keyArray() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider()
            des.Key = keyArray
            des.IV = keyArray
            Dim desenbk As ICryptoTransform = des.CreateEncryptor()
            Dim encReponse As Byte() = desenbk.TransformFinalBlock(Reponse1, 0, Reponse1.Length)
            reponseCoder = Convert.ToBase64String(encReponse)
            lvi.SubItems.Add(reponseCoder)

            'La Réponse juste'

            Dim ReponseOk1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyArray1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New DESCryptoServiceProvider()
            des1.Key = keyArray1
            des1.IV = keyArray1
            Dim desenbk1 As ICryptoTransform = des1.CreateEncryptor()
            Dim encReponseOk As Byte() = desenbk1.TransformFinalBlock(ReponseOk1, 0, ReponseOk1.Length)
            reponseOkCoder = Convert.ToBase64String(encReponseOk)
            lvi.SubItems.Add(reponseOkCoder)

            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reste.Text)
            lvi.SubItems.Add(ResteOk.Text)
            lvi = Nothing

        End If

        ' Resets the form for the next attempt. Assigning a Date to Text formats it in the current
        ' culture, and the next record carries this time rather than the time of its answer.
        DateDuJour.Text = Date.Now
        ' The user name is read again from the login form, so every record is stamped with the
        ' current login.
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
        ' Rewrites textfile1 from scratch with every row of ListView1, not just the new one. A
        ' StreamWriter opened with only a path overwrites an existing file.
        Dim sw As New StreamWriter(textfile1)
        For Each Item As ListViewItem In ListView1.Items

            ' Joins the 15 fields with "|", one line per row. Every row must have at least 15
            ' fields or SubItems(14) throws, which includes rows loaded at startup. A field that
            ' contains "|" turns into two fields when the file is split on "|" again.
            sw.WriteLine(Item.Text + "|" + Item.SubItems(1).Text + "|" + Item.SubItems(2).Text + "|" + Item.SubItems(3).Text + "|" + Item.SubItems(4).Text + "|" + Item.SubItems(5).Text + "|" + Item.SubItems(6).Text + "|" + Item.SubItems(7).Text + "|" + Item.SubItems(8).Text + "|" + Item.SubItems(9).Text + "|" + Item.SubItems(10).Text + "|" + Item.SubItems(11).Text + "|" + Item.SubItems(12).Text + "|" + Item.SubItems(13).Text + "|" + Item.SubItems(14).Text)

        Next
        sw.Close()

        ' Disabled once the record is written so the same answer cannot be saved twice. The next
        ' step goes through BtnOperation, which the result blocks re-enabled.
        BtnReponse.Enabled = False
    End Sub


    ''' <summary>
    ''' Draws a new question in the category already chosen, following the same steps as choosing a
    ''' category in NiveauFait. It also clears and enables Reste. Each branch restarts the timer and
    ''' reloads the countdown start value from row 0 of ListView4.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()

            ' Chrono is reset to the start value so the time measured in BtnReponse_Click counts
            ' only this question.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim aleatoire As Integer

            ' Randomize reseeds Rnd from the system timer on every click.
            Randomize()
            ' aleatoire runs from 0 to 19. Nombre2's text times aleatoire is multiplied as a
            ' number, so Nombre2 = 50 and aleatoire = 4 give 200.
            aleatoire = Int(20 * (Rnd() + 0))

            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * aleatoire

            ' i is the class-level field shared with the category handler. Int(Count * Rnd())
            ' gives 0 to Count - 1. An empty ListView5 makes the index 0, which throws.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            ' The drawn row is kept in QuestionFuturSimpleIndicatif so that BtnReponse_Click
            ' rebuilds its sentences from the same question.
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Category 0's question is column 0 followed by columns 1, 2 and 3, joined with no
            ' separator. Column 4 is the expected answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(1).Text + QuestionFuturSimpleIndicatif.SubItems(2).Text + QuestionFuturSimpleIndicatif.SubItems(3).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            ' BtnReponse stays disabled after this click, and NiveauFait stays locked while the
            ' question is open.
            BtnReponse.Enabled = False

            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Category 0 hides Reste. Among the five branches, only category 1 makes it visible.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' For categories 1 to 4, Nombre1 is drawn on its own, from 0 to 9999, and has no link
            ' to Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Category 1 builds its question from columns 0, 5, 6 and 7 and takes column 8 as the
            ' expected answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(5).Text + QuestionFuturSimpleIndicatif.SubItems(6).Text + QuestionFuturSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(8).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ' Reste is shown only for category 1. It is enabled and cleared here so the previous
            ' entry is not carried over.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Category 2 uses columns 9, 10 and 11 for the question and column 12 for the expected
            ' answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(9).Text + QuestionFuturSimpleIndicatif.SubItems(10).Text + QuestionFuturSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(12).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 3 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Category 3 uses columns 13, 14 and 15 for the question and column 16 for the
            ' expected answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(13).Text + QuestionFuturSimpleIndicatif.SubItems(14).Text + QuestionFuturSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(16).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items.Item(i)
            ' Category 4 uses columns 17, 18 and 19 for the question and column 20 for the
            ' expected answer. Any question line with fewer than 21 fields throws here.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text + QuestionFuturSimpleIndicatif.SubItems(17).Text + QuestionFuturSimpleIndicatif.SubItems(18).Text + QuestionFuturSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(20).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

    End Sub

End Class
