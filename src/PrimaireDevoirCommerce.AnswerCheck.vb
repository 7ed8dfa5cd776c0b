Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaireDevoirCommerce
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows the expected answer once the learner answers, copied from Tampon1Ok.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Expected answer of the current question, prepared before this handler runs; every level
    ''' reads it here.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    Dim x As Integer
    ''' <summary>
    ''' Prices and quantities of the current question, used here only to rebuild the worked
    ''' statement; they must still hold the values the question was drawn with.
    ''' </summary>
    Dim PrixAchat, PV, FraisDivers, PrixVente, PrixRevient, quantite, PA As Integer
    Dim Benefice As Integer
    Dim i, y, z, k, p, m, n, o, u As Integer
    ''' <summary>
    ''' Extra operands: FD1 and FD2 are used at index 1, QuantiteGate at index 3 and QuantiteRestant
    ''' at index 4.
    ''' </summary>
    Dim FD1, FD2, QuantiteGate, QuantiteRestant As Integer
    ''' <summary>
    ''' Base64 text of the encrypted learner answer and expected answer written into the results
    ''' row.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Grades the typed answer for the level in NiveauFait, builds the worked statements, appends a
    ''' 15-column row to ListView1, clears the form and rewrites textfile1 with every row.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' Each level copies the hidden expected answer into ReponseOk, then writes the same
            ' statement twice, once ending in the learner's answer and once in the correct one.
            ReponseOk.Text = Tampon1Ok.Text
            ' At index 0 the statement is quantity × unit price, for example 12 x 250F = followed
            ' by the answer.
            EnonceFait.Text = QuestionCommerce.SubItems(7).Text & quantite & " x " & PA & "F = " & Reponse.Text
            ReponseEnonce.Text = QuestionCommerce.SubItems(7).Text & quantite & " x " & PA & "F = " & ReponseOk.Text
            ' The comparison is plain text equality, so "3000", "3000 " and "3 000" count as
            ' different answers.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Only this branch reveals Nombre2.
                Nombre2.Visible = True
                ' A correct answer takes the remark and points from the first ListView4 row; a
                ' wrong one takes them from the second.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Elapsed time is the third column of the second ListView4 row minus the time left
                ' on Chrono; with 60 and 45 left it records 15.
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
            End If
            ' The two tests are exact opposites, so exactly one of the two blocks runs.
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
            End If

        End If
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Index 1 adds the two miscellaneous costs, FD1 and FD2.
            EnonceFait.Text = QuestionCommerce.SubItems(9).Text & FD1 & "F + " & FD2 & "F = " & Reponse.Text
            ReponseEnonce.Text = QuestionCommerce.SubItems(9).Text & FD1 & "F + " & FD2 & "F = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
            End If

        End If
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Index 2 adds the purchase price and costs; from here on the test uses ReponseOk,
            ' which was just set equal to Tampon1Ok, so the outcome matches a test against
            ' Tampon1Ok.
            EnonceFait.Text = QuestionCommerce.SubItems(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & Reponse.Text
            ReponseEnonce.Text = QuestionCommerce.SubItems(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & ReponseOk.Text
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
            End If

        End If
        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Index 3 subtracts QuantiteGate from quantite.
            EnonceFait.Text = QuestionCommerce.SubItems(13).Text & quantite & " - " & QuantiteGate & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionCommerce.SubItems(13).Text & quantite & " - " & QuantiteGate & " = " & ReponseOk.Text
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text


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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
            End If

        End If
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Index 4 multiplies QuantiteRestant by PV.
            EnonceFait.Text = QuestionCommerce.SubItems(15).Text & QuantiteRestant & " x " & PV & "F = " & Reponse.Text
            ReponseEnonce.Text = QuestionCommerce.SubItems(15).Text & QuantiteRestant & " x " & PV & "F = " & ReponseOk.Text
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text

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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
            End If

        End If
        If NiveauFait.SelectedIndex = 5 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The larger price comes first, so the difference is never negative: sale 5000 and
            ' cost 4200 use column 17, and sale 4200 and cost 5000 use column 18; both read 5000F
            ' - 4200F, and equal prices take column 18 and give 0.
            If PrixVente > PrixRevient Then
                EnonceFait.Text = QuestionCommerce.SubItems(17).Text & PrixVente & "F - " & PrixRevient & "F = " & Reponse.Text
                ReponseEnonce.Text = QuestionCommerce.SubItems(17).Text & PrixVente & "F - " & PrixRevient & "F = " & ReponseOk.Text
            Else
                EnonceFait.Text = QuestionCommerce.SubItems(18).Text & PrixRevient & "F - " & PrixVente & "F = " & Reponse.Text
                ReponseEnonce.Text = QuestionCommerce.SubItems(18).Text & PrixRevient & "F - " & PrixVente & "F = " & ReponseOk.Text
            End If
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text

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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text
            End If
        End If


        ' Runs for every level after its branch: besides repeating the result display, it unlocks
        ' BtnOperation and NiveauFait for the next question.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
        End If

        ' Unlike the per-level blocks, this pair leaves Reponse2 as it is and only disables
        ' Reponse.
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False
        End If


        ' Both branches add the same 15 columns: date, user, subject, lesson, level, question,
        ' encrypted answer, encrypted expected answer, the two statements, remark, time, points
        ' and the two second-answer fields.
        If ListView1.Items.Count = 0 Then
            Dim ligne As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ligne.SubItems.Add(NomUtilisateur.Text)
            ligne.SubItems.Add(MatiereFait.Text)
            ligne.SubItems.Add(LessonFait.Text)
            ligne.SubItems.Add(NiveauFait.Text)
            ligne.SubItems.Add(OperationFait.Text)
            ' The eight-byte UTF-8 key serves as both Key and IV of DES; the answer is padded to
            ' whole 8-byte blocks, encrypted and stored as Base64.
            Dim tab2() As Byte = Encoding.UTF8.GetBytes(Reponse.Text) : Dim key2() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider : des2.Key = key2 : des2.IV = key2
            Dim cr2 As ICryptoTransform = des2.CreateEncryptor
            Dim t2 As Byte() = cr2.TransformFinalBlock(tab2, 0, tab2.Length)
            reponseCoder = Convert.ToBase64String(t2)
            ligne.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted with the same key and IV, so identical answers give
            ' identical Base64 in columns 6 and 7.
            Dim tab1() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text) : Dim key1() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New DESCryptoServiceProvider : des1.Key = key1 : des1.IV = key1
            Dim cr1 As ICryptoTransform = des1.CreateEncryptor
            Dim t1 As Byte() = cr1.TransformFinalBlock(tab1, 0, tab1.Length)
            reponseOkCoder = Convert.ToBase64String(t1)
            ligne.SubItems.Add(reponseOkCoder)
            ligne.SubItems.Add(EnonceFait.Text)
            ligne.SubItems.Add(ReponseEnonce.Text)
            ligne.SubItems.Add(Observation.Text)
            ligne.SubItems.Add(Temps.Text)
            ligne.SubItems.Add(Point.Text)
            ligne.SubItems.Add(Reponse2.Text)
            ligne.SubItems.Add(Reponse2Ok.Text)
            ' Drops only the local reference; the row stays in ListView1.
            ligne = Nothing
        Else
            Dim ligne As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ligne.SubItems.Add(NomUtilisateur.Text)
            ligne.SubItems.Add(MatiereFait.Text)
            ligne.SubItems.Add(LessonFait.Text)
            ligne.SubItems.Add(NiveauFait.Text)
            ligne.SubItems.Add(OperationFait.Text)
            Dim tab2() As Byte = Encoding.UTF8.GetBytes(Reponse.Text) : Dim key2() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider : des2.Key = key2 : des2.IV = key2
            Dim cr2 As ICryptoTransform = des2.CreateEncryptor
            Dim t2 As Byte() = cr2.TransformFinalBlock(tab2, 0, tab2.Length)
            reponseCoder = Convert.ToBase64String(t2)
            ligne.SubItems.Add(reponseCoder)

            Dim tab1() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text) : Dim key1() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As New DESCryptoServiceProvider : des1.Key = key1 : des1.IV = key1
            Dim cr1 As ICryptoTransform = des1.CreateEncryptor
            Dim t1 As Byte() = cr1.TransformFinalBlock(tab1, 0, tab1.Length)
            reponseOkCoder = Convert.ToBase64String(t1)
            ligne.SubItems.Add(reponseOkCoder)
            ligne.SubItems.Add(EnonceFait.Text)
            ligne.SubItems.Add(ReponseEnonce.Text)
            ligne.SubItems.Add(Observation.Text)
            ligne.SubItems.Add(Temps.Text)
            ligne.SubItems.Add(Point.Text)
            ligne.SubItems.Add(Reponse2.Text)
            ligne.SubItems.Add(Reponse2Ok.Text)
            ligne = Nothing
        End If


        'Je reinitialise les champs en les effacants
        DateDuJour.Text = Date.Now
        ' DateDuJour already holds the current date and time for the next row, and the user name
        ' is read again from the Identification form's Login box.
        NomUtilisateur.Text = Identification.Login.Text
        ' Clears everything the next question rewrites, including Reponse2Ok.
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reponse2.Text = ""
        Reponse2Ok.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""


        ' This constructor overwrites the file, and every row of ListView1 is written again as one
        ' '|'-separated line of columns 0 to 14.
        Dim File As New StreamWriter(textfile1)
        For Each MyItem As ListViewItem In ListView1.Items
            File.WriteLine(MyItem.Text & "|" & MyItem.SubItems(1).Text & "|" & MyItem.SubItems(2).Text & "|" & MyItem.SubItems(3).Text & "|" & MyItem.SubItems(4).Text & "|" & MyItem.SubItems(5).Text & "|" & MyItem.SubItems(6).Text & "|" & MyItem.SubItems(7).Text & "|" & MyItem.SubItems(8).Text & "|" & MyItem.SubItems(9).Text & "|" & MyItem.SubItems(10).Text & "|" & MyItem.SubItems(11).Text & "|" & MyItem.SubItems(12).Text & "|" & MyItem.SubItems(13).Text & "|" & MyItem.SubItems(14).Text)
        Next
        ' Close flushes the buffered text to disk.
        File.Close()
        ' Leaves the button off once the row is saved, since a second click would append another
        ' row for the same answer.
        BtnReponse.Enabled = False

    End Sub
End Class
