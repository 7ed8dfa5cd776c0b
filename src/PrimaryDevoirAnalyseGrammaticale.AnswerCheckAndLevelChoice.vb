Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields keep their values between events and start at 0. The level handler sets each
    ''' one to a random row position. i is also the row of ListView5 that the Load handler reads
    ''' into QuestionLettreMot.
    ''' </summary>
    Dim i, y, z, p, q, k, m, n, o, x, r, u, d As Integer

    ''' <summary>
    ''' Holds the Base64 text of the last encrypted typed answer and the last encrypted expected
    ''' answer. Each answer click overwrites both before they are added to the result row.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to NiveauFait.SelectedIndexChanged
    ''' and BtnReponse.Click. A control declared without it could not be named in a Handles clause.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Started when a level is chosen and stopped by either outcome of the answer check. Its Tick
    ''' handler does not appear in this class part.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Result table: one row per checked answer, fifteen cells each. The whole table is rewritten
    ''' to textfile1 after every answer.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Row 0 gives the observation and points for a right answer, and field 2 is the starting value
    ''' for Chrono. Row 1 gives the observation and points for a wrong answer.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView6 to ListView17 are only counted here, to draw random positions. ListView17 is
    ''' counted only for the first level.
    ''' </summary>
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Starts a question for the chosen level. It starts the timer, draws numbers and a random
    ''' ListView5 row, copies that row's prompt and expected answer, then resets the result display
    ''' and locks the level box. There is one block per level index 0, 1 and 2; any other index does
    ''' nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If Me.NiveauFait.SelectedIndex = 0 Then

            ' The timer is started before Chrono gets its starting value. Both happen in the same
            ' handler, so no Tick can run between them.
            Me.Timer1.Start()
            Me.Chrono.Text = Me.ListView4.Items.Item(0).SubItems(2).Text

            Dim facteur As Integer
            ' Randomize reseeds Rnd from the system timer, so each question draws a different
            ' sequence.
            Randomize()
            ' Rnd returns a value from 0 up to but not including 1, so facteur is 0 to 19. For
            ' example, Rnd 0.5 gives 10.
            facteur = Int(20 * (Rnd() + 0))
            Me.Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' The text of Nombre2 is converted to a number, multiplied, and written back as text.
            ' Nombre1 is therefore always a multiple of Nombre2: 43 × 10 gives 430, and facteur 0
            ' gives 0.
            Me.Nombre1.Text = Me.Nombre2.Text * facteur
            ' The full count is used here, not count minus one, so the value drawn later runs from
            ' 0 to Count - 1. That is always a valid row when ListView5 has rows.
            Me.i = Me.ListView5.Items.Count
            ' Count - 1 followed by Int(value * Rnd) gives 0 to Count - 2. An empty list gives -1
            ' here, and Int rounds down, so the value usually stays at -1.
            y = Me.ListView6.Items.Count - 1
            z = Me.ListView7.Items.Count - 1
            facteur = Me.ListView8.Items.Count - 1
            x = Me.ListView9.Items.Count - 1
            p = Me.ListView10.Items.Count - 1
            m = Me.ListView11.Items.Count - 1
            n = Me.ListView12.Items.Count - 1
            o = Me.ListView13.Items.Count - 1
            q = Me.ListView14.Items.Count - 1
            r = Me.ListView15.Items.Count - 1
            u = Me.ListView16.Items.Count - 1
            d = Me.ListView17.Items.Count - 1

            ' Example: with 10 rows and Rnd 0.97, Int(9.7) gives row 9.
            Me.i = Int(Me.i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            facteur = Int(facteur * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            ' An empty ListView5 leaves i at 0, and Item(0) then throws
            ' ArgumentOutOfRangeException. Each level reads its own fields of this row: 0 to 2, 3
            ' to 5, or 6 to 9.
            Me.QuestionLettreMot = Me.ListView5.Items.Item(i)

            Me.OperationFait.Text = Me.QuestionLettreMot.SubItems(0).Text
            ' Tampon1Ok holds the expected answer that BtnReponse_Click compares against.
            Me.Tampon1Ok.Text = Me.QuestionLettreMot.SubItems(1).Text

            ' Hides the outcome images, texts and time-out label left from the previous question.
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False

            Me.Reponse.Enabled = True
            ' Both buttons start disabled. Nothing in this handler enables them again.
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.Chrono.Visible = True

            ' Locks the level box until the answer is checked. SelectedIndexChanged fires only
            ' when the index changes, so picking the same level again after answering does not
            ' draw a new question.
            Me.NiveauFait.Enabled = False
            Me.Reste.Visible = False

            ' Clears the previous typed and expected answers so the new question starts empty.
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""

        End If

        ' Same steps as level 0, but Nombre1 is drawn on its own in the range 0 to 9999 instead of
        ' as a multiple. The prompt and answer come from fields 3 and 4.
        If Me.NiveauFait.SelectedIndex = 1 Then
            Me.Timer1.Start()
            Me.Chrono.Text = Me.ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Me.Nombre1.Text = Int(10000 * (Rnd() + 0))
            Me.Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            Me.i = Me.ListView5.Items.Count  'Cherche le nombre total de lignes dans le fichier
            y = Me.ListView6.Items.Count - 1
            z = Me.ListView7.Items.Count - 1
            k = Me.ListView8.Items.Count - 1
            x = Me.ListView9.Items.Count - 1
            p = Me.ListView10.Items.Count - 1
            m = Me.ListView11.Items.Count - 1
            n = Me.ListView12.Items.Count - 1
            o = Me.ListView13.Items.Count - 1
            q = Me.ListView14.Items.Count - 1
            r = Me.ListView15.Items.Count - 1
            u = Me.ListView16.Items.Count - 1

            Me.i = Int(Me.i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            Me.QuestionLettreMot = Me.ListView5.Items.Item(i)
            Me.OperationFait.Text = Me.QuestionLettreMot.SubItems(3).Text
            Me.Tampon1Ok.Text = Me.QuestionLettreMot.SubItems(4).Text
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            ' Only this level shows and enables Reste; levels 0 and 2 hide it.
            Me.Reste.Visible = True
            Me.Reste.Enabled = True
            Me.masquer.Visible = False

            ' Levels 1 and 2 also make both buttons visible. Level 0 leaves their visibility
            ' unchanged.
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.Chrono.Visible = True
            Me.NiveauFait.Enabled = False

            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""

        End If
        ' Same draw as level 1, with the prompt built from fields 7 and 6 and the answer taken
        ' from field 8. The row needs at least ten fields, because the answer check reads field 9.
        If Me.NiveauFait.SelectedIndex = 2 Then
            Me.Timer1.Start()
            Me.Chrono.Text = Me.ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Me.Nombre1.Text = Int(10000 * (Rnd() + 0))
            Me.Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            Me.i = Me.ListView5.Items.Count  'Cherche le nombre total de lignes dans le fichier

            y = Me.ListView6.Items.Count - 1
            z = Me.ListView7.Items.Count - 1
            k = Me.ListView8.Items.Count - 1
            x = Me.ListView9.Items.Count - 1
            p = Me.ListView10.Items.Count - 1
            m = Me.ListView11.Items.Count - 1
            n = Me.ListView12.Items.Count - 1
            o = Me.ListView13.Items.Count - 1
            q = Me.ListView14.Items.Count - 1
            r = Me.ListView15.Items.Count - 1
            u = Me.ListView16.Items.Count - 1

            Me.i = Int(Me.i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            Me.QuestionLettreMot = Me.ListView5.Items.Item(i)
            ' Field 7 comes first in the joined text: "ab" and "cd" in fields 7 and 6 give "abcd".
            Me.OperationFait.Text = Me.QuestionLettreMot.SubItems(7).Text & Me.QuestionLettreMot.SubItems(6).Text
            Me.Tampon1Ok.Text = Me.QuestionLettreMot.SubItems(8).Text
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            Me.Reste.Visible = False
            Me.masquer.Visible = False

            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.Chrono.Visible = True
            Me.NiveauFait.Enabled = False

            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Checks the typed answer against the expected one for the current level and shows the
    ''' outcome. It then appends a fifteen-cell result row to ListView1, resets the header and
    ''' answer fields, and rewrites the whole results file. Exactly one of each level's two tests
    ''' runs, because they are complementary.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If Me.NiveauFait.SelectedIndex = 0 Then

            ' The expected answer is shown before the comparison, so the user sees it whatever the
            ' outcome.
            Me.ReponseOk.Text = Me.Tampon1Ok.Text
            ' Field 2 of the question row is joined to each answer. For example, a prefix "x = "
            ' and an answer "5" give "x = 5".
            Me.EnonceFait.Text = Me.QuestionLettreMot.SubItems(2).Text & Me.Reponse.Text
            Me.ReponseEnonce.Text = Me.QuestionLettreMot.SubItems(2).Text & Me.ReponseOk.Text

            ' The texts are compared as entered, so an extra space or different spelling counts as
            ' wrong.
            If Me.Reponse.Text = Me.Tampon1Ok.Text Then

                ' Stopping the timer freezes Chrono, so the time computed below is the value at
                ' the moment of the click.
                Me.Timer1.Stop()
                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.Reponse2.Enabled = False
                Me.Nombre2.Visible = True
                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.BtnOperation.Enabled = True
                Me.NiveauFait.Enabled = True
                ' A right answer takes its observation and points from row 0 of ListView4.
                Me.Observation.Text = Me.ListView4.Items.Item(0).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items.Item(0).SubItems(1).Text
                ' Both texts are converted to numbers and subtracted, giving the starting value
                ' minus what Chrono now shows. For example, 60 and 45 give 15. Text that is not
                ' numeric throws InvalidCastException.
                Me.Temps.Text = Me.ListView4.Items.Item(0).SubItems(2).Text - Me.Chrono.Text

            End If
            ' A wrong answer takes its observation and points from row 1. The time is still
            ' measured from row 0's starting value.
            If Me.Reponse.Text <> Me.Tampon1Ok.Text Then

                Me.Timer1.Stop()
                Me.ImageRater.Visible = True
                Me.TexteRater.Visible = True
                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.Reponse2.Enabled = False
                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False
                Me.BtnOperation.Enabled = True
                Me.NiveauFait.Enabled = True
                Me.Reponse.Enabled = False
                Me.Observation.Text = Me.ListView4.Items.Item(1).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items.Item(1).SubItems(1).Text
                Me.Temps.Text = Me.ListView4.Items.Item(0).SubItems(2).Text - Me.Chrono.Text

            End If
        End If

        ' Level 1 builds both statements from field 5 of the question row.
        If Me.NiveauFait.SelectedIndex = 1 Then

            Me.ReponseOk.Text = Me.Tampon1Ok.Text
            Me.EnonceFait.Text = Me.QuestionLettreMot.SubItems(5).Text & Me.Reponse.Text
            Me.ReponseEnonce.Text = Me.QuestionLettreMot.SubItems(5).Text & Me.ReponseOk.Text

            If Me.Reponse.Text = Me.Tampon1Ok.Text Then

                Me.Timer1.Stop()
                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.Reponse2.Enabled = False

                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False

                Me.BtnOperation.Enabled = True
                Me.NiveauFait.Enabled = True
                Me.Observation.Text = Me.ListView4.Items.Item(0).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items.Item(0).SubItems(1).Text
                Me.Temps.Text = Me.ListView4.Items.Item(0).SubItems(2).Text - Me.Chrono.Text

            End If
            If Me.Reponse.Text <> Me.Tampon1Ok.Text Then

                Me.Timer1.Stop()
                Me.ImageRater.Visible = True
                Me.TexteRater.Visible = True
                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.Reponse2.Enabled = False

                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False

                Me.BtnOperation.Enabled = True
                Me.NiveauFait.Enabled = True
                Me.Reponse.Enabled = False
                Me.Observation.Text = Me.ListView4.Items.Item(1).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items.Item(1).SubItems(1).Text
                Me.Temps.Text = Me.ListView4.Items.Item(0).SubItems(2).Text - Me.Chrono.Text
            End If
        End If


        ' Level 2 builds both statements from field 9 of the question row.
        If Me.NiveauFait.SelectedIndex = 2 Then

            Me.ReponseOk.Text = Me.Tampon1Ok.Text
            Me.EnonceFait.Text = Me.QuestionLettreMot.SubItems(9).Text & Me.Reponse.Text
            Me.ReponseEnonce.Text = Me.QuestionLettreMot.SubItems(9).Text & Me.ReponseOk.Text

            ' ReponseOk was set to Tampon1Ok just above, so this test gives the same result as the
            ' tests of the other levels.
            If Me.Reponse.Text = Me.ReponseOk.Text Then

                Me.Timer1.Stop()
                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.Reponse2.Enabled = False

                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.BtnOperation.Enabled = True
                Me.NiveauFait.Enabled = True
                Me.Observation.Text = Me.ListView4.Items.Item(0).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items.Item(0).SubItems(1).Text
                Me.Temps.Text = Me.ListView4.Items.Item(0).SubItems(2).Text - Me.Chrono.Text

            End If
            If Me.Reponse.Text <> Me.ReponseOk.Text Then

                Me.Timer1.Stop()
                Me.ImageRater.Visible = True
                Me.TexteRater.Visible = True
                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False
                Me.Reponse.Enabled = False
                Me.Reponse2.Enabled = False

                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False

                Me.BtnOperation.Enabled = True
                Me.NiveauFait.Enabled = True
                Me.Reponse.Enabled = False
                Me.Observation.Text = Me.ListView4.Items.Item(1).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items.Item(1).SubItems(1).Text
                Me.Temps.Text = Me.ListView4.Items.Item(0).SubItems(2).Text - Me.Chrono.Text
            End If
        End If
        ' Either branch appends a row with the same layout. The cell order fixes the columns that
        ' the write loop below reads as fields 0 to 14.
        If Me.ListView1.Items.Count = 0 Then
            Dim AjoutResultat As ListViewItem
            ' The date becomes the row's Text, which is also SubItems(0).
            AjoutResultat = Me.ListView1.Items.Add(Me.DateDuJour.Text)
            AjoutResultat.SubItems.Add(Me.NomUtilisateur.Text)
            AjoutResultat.SubItems.Add(Me.MatiereFait.Text)
            AjoutResultat.SubItems.Add(Me.LessonFait.Text)
            AjoutResultat.SubItems.Add(Me.NiveauFait.Text)
            AjoutResultat.SubItems.Add(Me.OperationFait.Text)

            ' The typed answer is encoded as UTF-8 bytes before encryption.
            Dim monOctal As Byte() = Encoding.UTF8.GetBytes(Me.Reponse.Text)

            ' DES needs exactly 8 bytes for both Key and IV, and another length makes the setters
            ' throw. This 8-character ASCII text encodes to 8 bytes.
            Dim sKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            ' The provider's defaults apply: CBC mode with PKCS7 padding.
            Dim monTripleDES As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            monTripleDES.Key = sKey
            monTripleDES.IV = sKey
            Dim teste As ICryptoTransform = monTripleDES.CreateEncryptor()
            ' Padding always rounds up to a multiple of 8 bytes and adds at least one byte. A
            ' 5-byte answer gives 8 bytes, an 8-byte answer gives 16, and an empty answer gives 8.
            Dim monOctal_encrypted As Byte() = teste.TransformFinalBlock(monOctal, 0, monOctal.Length)
            ' Base64 turns 8 bytes into 12 characters and 16 bytes into 24. Its alphabet has no
            ' "|", so these cells never add a column to the file.
            Me.reponseCoder = Convert.ToBase64String(monOctal_encrypted)
            AjoutResultat.SubItems.Add(Me.reponseCoder)

            ' The expected answer goes through the same steps with the same key and IV. Equal
            ' plain texts therefore give equal Base64 cells.
            Dim monOctal2 As Byte() = Encoding.UTF8.GetBytes(Me.ReponseOk.Text)

            Dim sKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim monTripleDES2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            monTripleDES2.Key = sKey2
            monTripleDES2.IV = sKey2
            Dim teste2 As ICryptoTransform = monTripleDES2.CreateEncryptor()
            Dim monOctal_encrypted2 As Byte() = teste2.TransformFinalBlock(monOctal2, 0, monOctal2.Length)
            Me.reponseOkCoder = Convert.ToBase64String(monOctal_encrypted2)
            AjoutResultat.SubItems.Add(Me.reponseOkCoder)

            ' These cells are stored as plain text. A "|" typed inside one adds a column when the
            ' line is split again on reading.
            AjoutResultat.SubItems.Add(Me.EnonceFait.Text)
            AjoutResultat.SubItems.Add(Me.ReponseEnonce.Text)
            AjoutResultat.SubItems.Add(Me.Observation.Text)
            AjoutResultat.SubItems.Add(Me.Temps.Text)
            AjoutResultat.SubItems.Add(Me.Point.Text)
            ' Reste and ResteOk are cells 13 and 14, the last ones the write loop reads.
            AjoutResultat.SubItems.Add(Me.Reste.Text)
            AjoutResultat.SubItems.Add(Me.ResteOk.Text)
            ' Clearing the variable only drops the local reference; the row stays in ListView1.
            AjoutResultat = Nothing
        Else
            Dim AjoutResultat As ListViewItem
            ' Same fifteen-cell layout as the branch above. The write loop depends on every row
            ' having it.
            AjoutResultat = Me.ListView1.Items.Add(Me.DateDuJour.Text)
            AjoutResultat.SubItems.Add(Me.NomUtilisateur.Text)
            AjoutResultat.SubItems.Add(Me.MatiereFait.Text)
            AjoutResultat.SubItems.Add(Me.LessonFait.Text)
            AjoutResultat.SubItems.Add(Me.NiveauFait.Text)
            AjoutResultat.SubItems.Add(Me.OperationFait.Text)

            Dim monOctal As Byte() = Encoding.UTF8.GetBytes(Me.Reponse.Text)

            Dim sKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim monTripleDES As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            monTripleDES.Key = sKey
            monTripleDES.IV = sKey
            Dim teste As ICryptoTransform = monTripleDES.CreateEncryptor()
            Dim monOctal_encrypted As Byte() = teste.TransformFinalBlock(monOctal, 0, monOctal.Length)
            Me.reponseCoder = Convert.ToBase64String(monOctal_encrypted)
            AjoutResultat.SubItems.Add(Me.reponseCoder)

            Dim monOctal2 As Byte() = Encoding.UTF8.GetBytes(Me.ReponseOk.Text)

            Dim sKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim monTripleDES2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            monTripleDES2.Key = sKey2
            monTripleDES2.IV = sKey2
            Dim teste2 As ICryptoTransform = monTripleDES2.CreateEncryptor()
            Dim monOctal_encrypted2 As Byte() = teste2.TransformFinalBlock(monOctal2, 0, monOctal2.Length)
            Me.reponseOkCoder = Convert.ToBase64String(monOctal_encrypted2)
            AjoutResultat.SubItems.Add(Me.reponseOkCoder)

            AjoutResultat.SubItems.Add(Me.EnonceFait.Text)
            AjoutResultat.SubItems.Add(Me.ReponseEnonce.Text)
            AjoutResultat.SubItems.Add(Me.Observation.Text)
            AjoutResultat.SubItems.Add(Me.Temps.Text)
            AjoutResultat.SubItems.Add(Me.Point.Text)
            AjoutResultat.SubItems.Add(Me.Reste.Text)
            AjoutResultat.SubItems.Add(Me.ResteOk.Text)
            AjoutResultat = Nothing
        End If

        ' Refreshes the header, so the next result row carries the moment this answer was checked.
        Me.DateDuJour.Text = Date.Now
        Me.NomUtilisateur.Text = Identification.Login.Text

        ' Clears the fields for the next question. ResteOk, Temps, Tampon1Ok and Chrono keep their
        ' values.
        Me.OperationFait.Text = ""
        Me.Reponse.Text = ""
        Me.ReponseOk.Text = ""
        Me.EnonceFait.Text = ""
        Me.ReponseEnonce.Text = ""
        Me.Observation.Text = ""
        Me.Point.Text = ""
        Me.Reste.Text = ""
        Me.Nombre1.Text = ""
        Me.Nombre2.Text = ""

        ' Opening textfile1 this way replaces its contents. The file is rebuilt from every row in
        ' ListView1, not appended to.
        Dim sr As StreamWriter = New StreamWriter(textfile1)
        Dim objItem As ListViewItem
        For Each objItem In Me.ListView1.Items
            ' Fields 1 to 14 are read by index, so a row with fewer than fifteen cells throws
            ' ArgumentOutOfRangeException here.
            sr.WriteLine(objItem.Text + "|" + objItem.SubItems(1).Text + "|" + objItem.SubItems(2).Text + "|" + objItem.SubItems(3).Text + "|" + objItem.SubItems(4).Text + "|" + objItem.SubItems(5).Text + "|" + objItem.SubItems(6).Text + "|" + objItem.SubItems(7).Text + "|" + objItem.SubItems(8).Text + "|" + objItem.SubItems(9).Text + "|" + objItem.SubItems(10).Text + "|" + objItem.SubItems(11).Text + "|" + objItem.SubItems(12).Text + "|" + objItem.SubItems(13).Text + "|" + objItem.SubItems(14).Text)

        Next
        ' Closing flushes the buffered lines to disk. Until then the file may be incomplete.
        sr.Close()
        ' Disabling the button keeps a second click from adding another row for the same question.
        Me.BtnReponse.Enabled = False

    End Sub


End Class
