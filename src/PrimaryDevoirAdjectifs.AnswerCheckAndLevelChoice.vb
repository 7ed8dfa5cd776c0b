Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Partial Public Class PrimaryDevoirAdjectifs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Random row indexes, one per question list; i selects the ListView5 row that becomes
    ''' QuestionLettreMot, and the others are drawn with the same formula from ListView6 to
    ''' ListView17.
    ''' </summary>
    Private i, y, z, p, q, k, m, n, o, x, r, u, d As Integer
    ''' <summary>
    ''' Holds the Base64 text of the last encrypted answer, overwritten on each click just before it
    ''' is added to the log row; reponseOkCoder does the same for the expected answer.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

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
    ''' ListView1 is the answer log: one row per click, and the whole list is written to textfile1
    ''' after each click.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView4 holds result settings: row 0 column 2 is the starting time, and columns 0 and 1 of
    ''' rows 0 and 1 give the observation and points for a right and a wrong answer.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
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
    ''' <summary>
    ''' ListView5 holds the questions, and each level reads its own columns of the chosen row: 0 to
    ''' 2 for level 0, 3 to 5 for level 1, and 6 to 9 for level 2.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Starts a question whenever the level combo changes. Each of the three blocks starts Timer1,
    ''' resets Chrono, draws random numbers and a random ListView5 row, puts that row's text and
    ''' expected answer in OperationFait and Tampon1Ok, and clears the previous result. The blocks
    ''' test the index separately, so index -1 (no selection) runs none of them.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If Me.NiveauFait.SelectedIndex = 0 Then
            Me.Timer1.Start()
            ' Column 2 of the first ListView4 row is the starting value for Chrono;
            ' BtnReponse_Click subtracts Chrono from this same cell to get Temps.
            Me.Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            Dim r As Integer
            ' Randomize with no argument reseeds Rnd from the system timer, so each level change
            ' draws a fresh sequence.
            Randomize()

            ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) is 0 to 19, and adding 0 changes
            ' nothing.
            r = CInt(Int(20 * (Rnd() + 0)))
            Me.Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre2 is 1 to 100, because the +1 keeps it from being zero, and Nombre1 is always
            ' a whole multiple of it: Nombre2 = 7 and r = 3 give Nombre1 = 21, and r = 0 gives 0,
            ' so Nombre1 ranges from 0 to 1900.
            Me.Nombre1.Text = CDbl(Me.Nombre2.Text) * r

            ' Count, not Count - 1, because Int(Count * Rnd()) already stays in 0..Count-1: 12
            ' rows with Rnd = 0.99 give Int(11.88) = 11, the last row. An empty ListView5 gives 0,
            ' and Items(0) below throws.
            Me.i = Me.ListView5.Items.Count
            ' The other lists use Count - 1, so their draws land in 0..Count-2. A list with one
            ' row gives 0, and an empty list gives Int(-1 * Rnd()), which is -1 for any nonzero
            ' Rnd.
            Me.y = Me.ListView6.Items.Count - 1
            Me.z = Me.ListView7.Items.Count - 1
            ' Inside this block, plain r names the local declared above, so this draw goes to the
            ' local while the field Me.r is filled separately from ListView15.
            r = Me.ListView8.Items.Count - 1
            Me.x = Me.ListView9.Items.Count - 1
            Me.p = Me.ListView10.Items.Count - 1
            Me.m = Me.ListView11.Items.Count - 1
            Me.n = Me.ListView12.Items.Count - 1
            Me.o = Me.ListView13.Items.Count - 1
            Me.q = Me.ListView14.Items.Count - 1
            Me.r = Me.ListView15.Items.Count - 1
            Me.u = Me.ListView16.Items.Count - 1
            Me.d = Me.ListView17.Items.Count - 1
            Me.i = CInt(Int(Me.i * (Rnd() + 0)))
            Me.y = CInt(Int(Me.y * (Rnd() + 0)))
            Me.z = CInt(Int(Me.z * (Rnd() + 0)))
            r = CInt(Int(r * (Rnd() + 0)))
            Me.x = CInt(Int(Me.x * (Rnd() + 0)))
            Me.p = CInt(Int(Me.p * (Rnd() + 0)))
            Me.m = CInt(Int(Me.m * (Rnd() + 0)))
            Me.n = CInt(Int(Me.n * (Rnd() + 0)))
            Me.o = CInt(Int(Me.o * (Rnd() + 0)))
            Me.q = CInt(Int(Me.q * (Rnd() + 0)))
            Me.r = CInt(Int(Me.r * (Rnd() + 0)))
            Me.u = CInt(Int(Me.u * (Rnd() + 0)))
            Me.d = CInt(Int(Me.d * (Rnd() + 0)))
            ' The chosen row is kept in QuestionLettreMot because BtnReponse_Click reads its
            ' statement column later, so the check and the log use the same row.
            Me.QuestionLettreMot = Me.ListView5.Items(Me.i)
            Me.OperationFait.Text = Me.QuestionLettreMot.SubItems(0).Text
            ' At level 0, column 0 is shown in OperationFait and column 1 is held in Tampon1Ok as
            ' the expected answer; a row with too few fields throws when the missing column is
            ' read.
            Me.Tampon1Ok.Text = Me.QuestionLettreMot.SubItems(1).Text

            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False
            Me.Reponse.Enabled = True
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.Chrono.Visible = True
            ' The level combo stays locked until BtnReponse_Click re-enables it on either outcome,
            ' so the question cannot be swapped while it is being answered.
            Me.NiveauFait.Enabled = False
            ' Reste is hidden at levels 0 and 2 and is shown and enabled only at level 1.
            Me.Reste.Visible = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
        End If
        If Me.NiveauFait.SelectedIndex = 1 Then
            Me.Timer1.Start()
            Me.Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Unlike level 0, Nombre1 (0 to 9999) and Nombre2 (1 to 100) are drawn independently,
            ' so Nombre1 need not be a multiple of Nombre2.
            Me.Nombre1.Text = Int(10000 * (Rnd() + 0))
            Me.Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Me.i = Me.ListView5.Items.Count
            Me.y = Me.ListView6.Items.Count - 1
            Me.z = Me.ListView7.Items.Count - 1
            Me.k = Me.ListView8.Items.Count - 1
            Me.x = Me.ListView9.Items.Count - 1
            Me.p = Me.ListView10.Items.Count - 1
            Me.m = Me.ListView11.Items.Count - 1
            Me.n = Me.ListView12.Items.Count - 1
            Me.o = Me.ListView13.Items.Count - 1
            Me.q = Me.ListView14.Items.Count - 1
            Me.r = Me.ListView15.Items.Count - 1
            Me.u = Me.ListView16.Items.Count - 1
            Me.i = CInt(Int(Me.i * (Rnd() + 0)))
            Me.y = CInt(Int(Me.y * (Rnd() + 0)))
            Me.z = CInt(Int(Me.z * (Rnd() + 0)))
            Me.k = CInt(Int(Me.k * (Rnd() + 0)))
            Me.x = CInt(Int(Me.x * (Rnd() + 0)))
            Me.p = CInt(Int(Me.p * (Rnd() + 0)))
            Me.m = CInt(Int(Me.m * (Rnd() + 0)))
            Me.n = CInt(Int(Me.n * (Rnd() + 0)))
            Me.o = CInt(Int(Me.o * (Rnd() + 0)))
            Me.q = CInt(Int(Me.q * (Rnd() + 0)))
            Me.r = CInt(Int(Me.r * (Rnd() + 0)))
            Me.u = CInt(Int(Me.u * (Rnd() + 0)))
            Me.QuestionLettreMot = Me.ListView5.Items(Me.i)
            ' Level 1 reads columns 3 and 4 here, and BtnReponse_Click reads column 5.
            Me.OperationFait.Text = Me.QuestionLettreMot.SubItems(3).Text
            Me.Tampon1Ok.Text = Me.QuestionLettreMot.SubItems(4).Text
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            Me.Reste.Visible = True
            Me.Reste.Enabled = True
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

        If Me.NiveauFait.SelectedIndex = 2 Then
            Me.Timer1.Start()
            Me.Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            Randomize()
            Me.Nombre1.Text = Int(10000 * (Rnd() + 0))

            Me.Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            Me.i = Me.ListView5.Items.Count
            Me.y = Me.ListView6.Items.Count - 1
            Me.z = Me.ListView7.Items.Count - 1
            Me.k = Me.ListView8.Items.Count - 1
            Me.x = Me.ListView9.Items.Count - 1
            Me.p = Me.ListView10.Items.Count - 1
            Me.m = Me.ListView11.Items.Count - 1
            Me.n = Me.ListView12.Items.Count - 1
            Me.o = Me.ListView13.Items.Count - 1
            Me.q = Me.ListView14.Items.Count - 1
            Me.r = Me.ListView15.Items.Count - 1
            Me.u = Me.ListView16.Items.Count - 1
            Me.i = CInt(Int(Me.i * (Rnd() + 0)))
            Me.y = CInt(Int(Me.y * (Rnd() + 0)))
            Me.z = CInt(Int(Me.z * (Rnd() + 0)))
            Me.k = CInt(Int(Me.k * (Rnd() + 0)))
            Me.x = CInt(Int(Me.x * (Rnd() + 0)))
            Me.p = CInt(Int(Me.p * (Rnd() + 0)))
            Me.m = CInt(Int(Me.m * (Rnd() + 0)))
            Me.n = CInt(Int(Me.n * (Rnd() + 0)))
            Me.o = CInt(Int(Me.o * (Rnd() + 0)))
            Me.q = CInt(Int(Me.q * (Rnd() + 0)))
            Me.r = CInt(Int(Me.r * (Rnd() + 0)))
            Me.u = CInt(Int(Me.u * (Rnd() + 0)))
            Me.QuestionLettreMot = Me.ListView5.Items(Me.i)
            ' Column 7 is shown first, then column 6: "ab" in column 7 and "cd" in column 6 give
            ' "abcd". With column 8 as the answer and column 9 read in BtnReponse_Click, a row
            ' needs at least ten fields for this level.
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
    ''' Checks the typed answer against the level's expected answer and shows the matching result.
    ''' It copies that outcome's observation and points from ListView4, then appends one 15-field
    ''' row to ListView1 and rewrites textfile1 with the whole list.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        If Me.NiveauFait.SelectedIndex = 0 Then
            ' ReponseOk is filled before the comparison, so the expected answer is shown and
            ' logged on either outcome.
            Me.ReponseOk.Text = Me.Tampon1Ok.Text
            ' At level 0, column 2 of the row is the prefix. EnonceFait joins it to the typed
            ' answer and ReponseEnonce joins it to the expected one, so both versions are logged.
            Me.EnonceFait.Text = Me.QuestionLettreMot.SubItems(2).Text & Me.Reponse.Text
            Me.ReponseEnonce.Text = Me.QuestionLettreMot.SubItems(2).Text & Me.ReponseOk.Text
            ' The comparison is on the raw text, so an extra space or a different number format
            ' counts as wrong.
            If Me.Reponse.Text = Me.Tampon1Ok.Text Then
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
                ' Row 0 of ListView4 holds the observation and points for a right answer, and the
                ' wrong branch reads row 1, so ListView4 needs at least two rows.
                Me.Observation.Text = Me.ListView4.Items(0).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items(0).SubItems(1).Text
                ' Temps is the starting value minus what Chrono shows now: a start of 60 with
                ' Chrono at 45 gives 15. Chrono's text is converted to a number implicitly, so
                ' non-numeric text there throws.
                Me.Temps.Text = CDbl(Me.ListView4.Items(0).SubItems(2).Text) - Me.Chrono.Text
            End If
            ' The two tests are exact opposites and neither branch changes Reponse or Tampon1Ok,
            ' so exactly one branch runs.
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
                Me.Observation.Text = Me.ListView4.Items(1).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items(1).SubItems(1).Text
                Me.Temps.Text = CDbl(Me.ListView4.Items(0).SubItems(2).Text) - Me.Chrono.Text
            End If
        End If
        If Me.NiveauFait.SelectedIndex = 1 Then
            Me.ReponseOk.Text = Me.Tampon1Ok.Text
            ' At level 1, column 5 is the prefix for both logged statements.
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
                Me.Observation.Text = Me.ListView4.Items(0).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items(0).SubItems(1).Text
                Me.Temps.Text = CDbl(Me.ListView4.Items(0).SubItems(2).Text) - Me.Chrono.Text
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
                Me.Observation.Text = Me.ListView4.Items(1).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items(1).SubItems(1).Text
                Me.Temps.Text = CDbl(Me.ListView4.Items(0).SubItems(2).Text) - Me.Chrono.Text
            End If
        End If
        If Me.NiveauFait.SelectedIndex = 2 Then
            Me.ReponseOk.Text = Me.Tampon1Ok.Text
            Me.EnonceFait.Text = Me.QuestionLettreMot.SubItems(9).Text & Me.Reponse.Text
            Me.ReponseEnonce.Text = Me.QuestionLettreMot.SubItems(9).Text & Me.ReponseOk.Text
            ' ReponseOk was set from Tampon1Ok just above, so comparing against it gives the same
            ' test as the other levels.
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
                Me.Observation.Text = Me.ListView4.Items(0).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items(0).SubItems(1).Text
                Me.Temps.Text = CDbl(Me.ListView4.Items(0).SubItems(2).Text) - Me.Chrono.Text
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
                Me.Observation.Text = Me.ListView4.Items(1).SubItems(0).Text
                Me.Point.Text = Me.ListView4.Items(1).SubItems(1).Text
                Me.Temps.Text = CDbl(Me.ListView4.Items(0).SubItems(2).Text) - Me.Chrono.Text
            End If

        End If
        ' The row has 15 fields in this order: DateDuJour, NomUtilisateur, MatiereFait,
        ' LessonFait, NiveauFait, OperationFait, the two encrypted answers, EnonceFait,
        ' ReponseEnonce, Observation, Temps, Point, Reste and ResteOk. The write loop below reads
        ' indexes 0 to 14 in that same order.
        If Me.ListView1.Items.Count = 0 Then
            ' Items.Add with a string makes the date the item text, which is SubItems(0).
            Dim ligne As ListViewItem = Me.ListView1.Items.Add(Me.DateDuJour.Text)
            ligne.SubItems.Add(Me.NomUtilisateur.Text)
            ligne.SubItems.Add(Me.MatiereFait.Text)
            ligne.SubItems.Add(Me.LessonFait.Text)
            ' NiveauFait.Text is the level label, such as "Les Consonnes", not its index.
            ligne.SubItems.Add(Me.NiveauFait.Text)
            ligne.SubItems.Add(Me.OperationFait.Text)
            'cryptage reponse
            Dim data1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES needs an 8-byte key and IV, and this literal encodes to exactly 8 UTF-8 bytes;
            ' the same bytes serve as both.
            Dim pass1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim ddd As New System.Security.Cryptography.DESCryptoServiceProvider
            ddd.Key = pass1
            ddd.IV = pass1
            Dim ttt As System.Security.Cryptography.ICryptoTransform
            ttt = ddd.CreateEncryptor
            ' TransformFinalBlock applies the provider's default PKCS7 padding, so the output is
            ' the next multiple of 8 above the input length: a 5-byte answer gives 8 bytes, an
            ' 8-byte answer gives 16, and an empty answer gives one full 8-byte block.
            Dim plain1 As Byte() = ttt.TransformFinalBlock(data1, 0, data1.Length)
            ' Base64 output uses no "|", so this field cannot split the saved line when the file
            ' is read back; 8 bytes become 12 characters.
            reponseCoder = System.Convert.ToBase64String(plain1)
            ligne.SubItems.Add(reponseCoder)
            'cryptade ReponseOk
            Dim data1Ok As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim pass1Ok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim dddOk As New System.Security.Cryptography.DESCryptoServiceProvider
            dddOk.Key = pass1Ok
            dddOk.IV = pass1Ok
            Dim tttOk As System.Security.Cryptography.ICryptoTransform
            tttOk = dddOk.CreateEncryptor
            Dim plain1Ok As Byte() = tttOk.TransformFinalBlock(data1Ok, 0, data1Ok.Length)
            reponseOkCoder = System.Convert.ToBase64String(plain1Ok)
            ' The expected answer goes through the same steps with the same key and IV, so
            ' identical texts produce identical stored strings.
            ligne.SubItems.Add(reponseOkCoder)
            ' EnonceFait and ReponseEnonce are stored as plain text; if either holds "|", the
            ' saved line gains extra fields and the later columns shift when it is read back.
            ligne.SubItems.Add(Me.EnonceFait.Text)
            ligne.SubItems.Add(Me.ReponseEnonce.Text)
            ligne.SubItems.Add(Me.Observation.Text)
            ligne.SubItems.Add(Me.Temps.Text)
            ligne.SubItems.Add(Me.Point.Text)
            ' Reste is logged at every level; at levels 0 and 2 it is hidden, and it is cleared at
            ' the end of every click.
            ligne.SubItems.Add(Me.Reste.Text)
            ligne.SubItems.Add(Me.ResteOk.Text)
            ligne = Nothing
        Else
            Dim ligne As ListViewItem = Me.ListView1.Items.Add(Me.DateDuJour.Text)
            ligne.SubItems.Add(Me.NomUtilisateur.Text)
            ligne.SubItems.Add(Me.MatiereFait.Text)
            ligne.SubItems.Add(Me.LessonFait.Text)
            ligne.SubItems.Add(Me.NiveauFait.Text)
            ligne.SubItems.Add(Me.OperationFait.Text)
            'cryptage reponse
            Dim data1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim pass1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim ddd As New System.Security.Cryptography.DESCryptoServiceProvider
            ddd.Key = pass1
            ddd.IV = pass1
            Dim ttt As System.Security.Cryptography.ICryptoTransform
            ttt = ddd.CreateEncryptor
            Dim plain1 As Byte() = ttt.TransformFinalBlock(data1, 0, data1.Length)
            reponseCoder = System.Convert.ToBase64String(plain1)
            ligne.SubItems.Add(reponseCoder)
            'cryptade ReponseOk
            Dim data1Ok As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim pass1Ok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim dddOk As New System.Security.Cryptography.DESCryptoServiceProvider
            dddOk.Key = pass1Ok
            dddOk.IV = pass1Ok
            Dim tttOk As System.Security.Cryptography.ICryptoTransform
            tttOk = dddOk.CreateEncryptor
            Dim plain1Ok As Byte() = tttOk.TransformFinalBlock(data1Ok, 0, data1Ok.Length)
            reponseOkCoder = System.Convert.ToBase64String(plain1Ok)
            ligne.SubItems.Add(reponseOkCoder)
            ligne.SubItems.Add(Me.EnonceFait.Text)
            ligne.SubItems.Add(Me.ReponseEnonce.Text)
            ligne.SubItems.Add(Me.Observation.Text)
            ligne.SubItems.Add(Me.Temps.Text)
            ligne.SubItems.Add(Me.Point.Text)
            ligne.SubItems.Add(Me.Reste.Text)
            ligne.SubItems.Add(Me.ResteOk.Text)
            ligne = Nothing
        End If
        ' The fields are reset after logging, so the next row takes a fresh timestamp and the
        ' login name read from Identification.Login.
        Me.DateDuJour.Text = DateTime.Now
        Me.NomUtilisateur.Text = Identification.Login.Text
        ' Reste is cleared here but ResteOk is not, so ResteOk carries into the next logged row
        ' unless something else changes it.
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

        ' StreamWriter opened with only a path overwrites the file, so textfile1 is rewritten with
        ' every row in ListView1 each time, not just the new one.
        Dim SV As New System.IO.StreamWriter(Me.textfile1)
        For Each lvi As ListViewItem In Me.ListView1.Items
            ' Every row, including any loaded at startup, must have at least 15 fields here, or
            ' SubItems(14) throws.
            SV.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
        Next
        SV.Close()
        ' After one submission the button stays disabled, so a second click cannot append another
        ' row for the same question.
        Me.BtnReponse.Enabled = False
    End Sub

End Class
