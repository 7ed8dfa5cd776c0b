Partial Public Class C1DevoirFacto
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each click builds one random factoring exercise for the level picked in NiveauFait (index 0
    ''' or 1), shows it in OperationFait and puts the expected factored form in the hidden label
    ''' Tampon1Ok, which Timer1_Tick later copies out when the countdown ends.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click

        Dim rep1, rep2, rep3, rep4, rep5, rep6, rep7, rep8 As String
        Dim o1, o2, o3 As Integer
        Dim r1 As Integer
        Dim a1, a2, a3, z As Integer
        ' These counters are new locals on every click, so they are all 0 when the sign tables
        ' below are filled and only get their random values afterwards.
        Dim cptm, cptq, cptp As Integer
        Dim signe As String()

        'déclarer les tampon1,tampon2 et tampon solution
        Dim tampon1(2) As String
        Dim tampon2(2) As String
        Dim tampon3(2) As String
        Dim tampon4(2) As String
        Dim tampon5(2) As String

        ReDim signe(3)
        Dim cptq1, cptp1, cptm1, cptmo1, cptmo2, cptmo3, r6 As Integer


        ' Level 0 asks for a common factor: either a1 taken out of two terms in a and b, or a
        ' shared binomial taken out of two products.
        If NiveauFait.SelectedIndex = 0 Then

            ' The countdown starts from the value in the third column of the first row of
            ' ListView4; Timer1_Tick takes one off per tick.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            '''''''''DEBUT DU NIVEAU 1

            Randomize()
            'j'autorise le + et le - 

            tampon1(0 + cptm) = "-"
            tampon1(0 + cptm + 1) = "+"
            tampon2(0 + cptq) = "-"
            tampon2(0 + cptq + 1) = "+"
            tampon3(0 + cptp) = "-"
            tampon3(0 + cptp + 1) = "+"
            tampon4(0 + cptmo1) = "-"
            tampon4(0 + cptmo1 + 1) = "+"
            tampon5(0 + cptm1) = "-"
            tampon5(0 + cptm1 + 1) = "+"

            signe(0 + cptmo3) = "P"
            signe(0 + cptmo3 + 1) = "Q"
            signe(0 + cptmo3 + 2) = "F"

            'mtn je genere 3 nombre aleatoire

            Randomize()
            ' calculs les variable a1, a2, a3, o1, r1, r6
            a1 = Int((20 * Rnd()) + 0) + 1
            a2 = Int((10 * Rnd()) + 0) + 1
            a3 = Int((10 * Rnd()) + 0) + 1
            o1 = Int((10 * Rnd()) + 0) + 1
            r1 = Int((20 * Rnd()) + 0) * 2 + 1
            r6 = Int((10 * Rnd()) + 0) + 1
            cptm = cptm + 1
            ' Int(2*Rnd()) is 0 or 1 because Rnd stays below 1, so the increment on the line above
            ' never affects the index that is used.
            cptm = Int(2 * Rnd() + 0)
            cptq = cptq + 1
            cptq = Int(2 * Rnd() + 0)
            cptmo1 = cptmo1 + 1
            cptmo1 = Int(2 * Rnd() + 0)
            cptp = cptp + 1
            cptp = Int(2 * Rnd() + 0)
            cptmo2 = cptmo2 + 1
            cptmo2 = Int(2 * Rnd() + 0)

            cptmo3 = cptmo3 + 1
            cptmo3 = Int(3 * Rnd() + 0)


            ' rep4 to rep8 keep the sign glued to the number (for example "-7"), so the later
            ' Int(...) calls can read them back as signed values.
            rep1 = tampon1(cptm) + a1.ToString
            rep2 = tampon2(cptq) + " " + a2.ToString
            rep3 = tampon3(cptp) + " " + a3.ToString
            rep7 = tampon4(cptmo2) + " " + o1.ToString

            rep4 = tampon1(cptm) + a1.ToString
            rep5 = tampon2(cptq) + a2.ToString
            rep6 = tampon3(cptp) + a3.ToString
            rep8 = tampon4(cptmo2) + o1.ToString

            'j'affiche l'opération et son résultat 

            '''''''''''''''''''''''''on genere l'operation ''''''''''''''''''''''''''''''

            ''''''''''''''''on genere a+ b a-b a/b'''''''''''''''''''''
            If tampon4(cptmo1) = "+" Then
                OperationFait.Text = tampon1(cptm) + (a1 * (r1 + 2)).ToString + "a " + tampon1(cptp) + " " + (a1 * (r1 + 3)).ToString + "b"
                'on factorise the first case

                If tampon1(cptm) = "+" And tampon1(cptp) = "+" Then
                    Tampon1Ok.Text = a1.ToString + "(" + (r1 + 2).ToString + "a+" + (r1 + 3).ToString + "b)"
                End If
                If tampon1(cptm) = "-" And tampon1(cptp) = "-" Then
                    Tampon1Ok.Text = "-" + a1.ToString + "(" + (r1 + 2).ToString + "a+" + (r1 + 3).ToString + "b)"
                End If
                If tampon1(cptm) = "+" And tampon1(cptp) = "-" Then
                    Tampon1Ok.Text = a1.ToString + "(" + (r1 + 2).ToString + "a-" + (r1 + 3).ToString + "b)"
                End If
                If tampon1(cptm) = "-" And tampon1(cptp) = "+" Then
                    Tampon1Ok.Text = "-" + a1.ToString + "(" + (r1 + 2).ToString + "a-" + (r1 + 3).ToString + "b)"
                End If

            End If

            If tampon4(cptmo1) = "-" Then
                ' The shape is (rep4 x rep5 y)(rep6 x rep8 y) ± (rep4 x rep5 y)(rep5 x rep6 y), so
                ' (rep4 x rep5 y) is the shared factor, and the second factor is (rep6 ± rep5)x +
                ' (rep8 ± rep6)y.
                OperationFait.Text = "(" + rep4.ToString + "x " + rep5.ToString + "y)(" + rep6.ToString + "x " + rep8.ToString + "y) " + tampon1(cptm).ToString + " (" + rep4.ToString + "x " + rep5.ToString + "y)(" + rep5.ToString + "x " + rep6.ToString + "y)"

                If tampon1(cptm) = "+" Then
                    ' A "+" is written before the y coefficient only when it is positive, because
                    ' a negative number already carries its minus. Example: rep4="+3", rep5="-2",
                    ' rep6="+4", rep8="+5" gives "(+3x-2y)(2x+9y)".
                    If Int(rep8) + Int(rep6) > 0 Then
                        Tampon1Ok.Text = "(" + rep4.ToString + "x" + rep5.ToString + "y)(" + (Int(rep6) + Int(rep5)).ToString + "x+" + (Int(rep8) + Int(rep6)).ToString + "y)"
                    Else
                        Tampon1Ok.Text = "(" + rep4.ToString + "x" + rep5.ToString + "y)(" + (Int(rep6) + Int(rep5)).ToString + "x" + (Int(rep8) + Int(rep6)).ToString + "y)"
                    End If

                End If

                If tampon1(cptm) = "-" Then
                    ' This is the same as the "+" case, but the second products are subtracted: x
                    ' coefficient rep6-rep5, y coefficient rep8-rep6.
                    If Int(rep8) - Int(rep6) > 0 Then
                        Tampon1Ok.Text = "(" + rep4.ToString + "x" + rep5.ToString + "y)(" + (Int(rep6) - Int(rep5)).ToString + "x+" + (Int(rep8) - Int(rep6)).ToString + "y)"
                    Else

                        Tampon1Ok.Text = "(" + rep4.ToString + "x" + rep5.ToString + "y)(" + (Int(rep6) - Int(rep5)).ToString + "x" + (Int(rep8) - Int(rep6)).ToString + "y)"

                    End If

                End If
            End If


            ' The answer labels stay hidden. BtnOperation stays disabled until Timer1_Tick enables
            ' it again, and BtnReponse stays disabled until Reponse_TextChanged sees typing.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Level 1 uses special products. Here cptmo3 is 1 to 3 and picks difference of squares
        ' with a coefficient, difference of squares with a bare a, or a perfect square trinomial.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' The sign tables and random values are built exactly as in level 0; after this point
            ' only tampon1(cptm), a1 and a2 are used.
            Randomize()
            'j'autorise le + et le - 

            tampon1(0 + cptm) = "-"
            tampon1(0 + cptm + 1) = "+"
            tampon2(0 + cptq) = "-"
            tampon2(0 + cptq + 1) = "+"
            tampon3(0 + cptp) = "-"
            tampon3(0 + cptp + 1) = "+"
            tampon4(0 + cptmo1) = "-"
            tampon4(0 + cptmo1 + 1) = "+"
            tampon5(0 + cptm1) = "-"
            tampon5(0 + cptm1 + 1) = "+"

            signe(0 + cptmo3) = "P"
            signe(0 + cptmo3 + 1) = "Q"
            signe(0 + cptmo3 + 2) = "F"

            'mtn je genere 3 nombre aleatoire

            Randomize()
            ' calculs les variable a1, a2, a3, o1, r1, r6
            a1 = Int((20 * Rnd()) + 0) + 1
            a2 = Int((10 * Rnd()) + 0) + 1
            a3 = Int((10 * Rnd()) + 0) + 1
            o1 = Int((10 * Rnd()) + 0) + 1
            r1 = Int((20 * Rnd()) + 0) * 2 + 1
            r6 = Int((10 * Rnd()) + 0) + 1
            cptm = cptm + 1
            cptm = Int(2 * Rnd() + 0)
            cptq = cptq + 1
            cptq = Int(2 * Rnd() + 0)
            cptmo1 = cptmo1 + 1
            cptmo1 = Int(2 * Rnd() + 0)
            cptp = cptp + 1
            cptp = Int(2 * Rnd() + 0)
            cptmo2 = cptmo2 + 1
            cptmo2 = Int(2 * Rnd() + 0)

            cptmo3 = Int(3 * Rnd() + 0) + 1


            rep1 = tampon1(cptm) + a1.ToString
            rep2 = tampon2(cptq) + " " + a2.ToString
            rep3 = tampon3(cptp) + " " + a3.ToString
            rep7 = tampon4(cptmo2) + " " + o1.ToString

            rep4 = tampon1(cptm) + a1.ToString
            rep5 = tampon2(cptq) + a2.ToString
            rep6 = tampon3(cptp) + a3.ToString
            rep8 = tampon4(cptmo2) + o1.ToString

            'j'affiche l'opération et son résultat 

            'declaration de cptmo3 qui me definit le tampon signe

            '''''''''''''''''''''''''on genere l'operation ndans op^ration allumer tampon ''''''''''''''''''''''''''''''


            If cptmo3 = 1 Then
                ' Example a1=3, a2=4, sign "-": "9a² - 16" becomes "(3a-4)(3a+4)". With "+" the
                ' sum of squares has no real factorisation, so the expected answer is the word
                ' "impossible".
                OperationFait.Text = (a1 * a1).ToString + "a² " + tampon1(cptm).ToString + " " + (a2 * a2).ToString
                If tampon1(cptm) = "-" Then
                    Tampon1Ok.Text = "(" + a1.ToString + "a-" + a2.ToString + ")(" + a1.ToString + "a+" + a2.ToString + ")"
                Else
                    Tampon1Ok.Text = "impossible"
                End If
            End If

            If cptmo3 = 2 Then
                ' This is the same difference of squares with a1 taken as 1: "a² - 25" becomes
                ' "(a-5)(a+5)".
                OperationFait.Text = "a² " + tampon1(cptm).ToString + " " + (a2 * a2).ToString
                If tampon1(cptm) = "-" Then
                    Tampon1Ok.Text = "(a-" + a2.ToString + ")(a+" + a2.ToString + ")"
                Else
                    Tampon1Ok.Text = "impossible"

                End If
            End If
            If cptmo3 = 3 Then
                ' The middle term is 2·a1·a2, so the expression is always a perfect square and the
                ' sign decides the inner sign. Example a1=2, a2=5, "+": "4a² + 20a + 25" becomes
                ' "(2a+5)²".
                OperationFait.Text = (a1 * a1).ToString + "a² " + tampon1(cptm).ToString + " " + (2 * a1 * a2).ToString + "a + " + (a2 * a2).ToString

                If tampon1(cptm) = "-" Then
                    Tampon1Ok.Text = "(" + a1.ToString + "a-" + a2.ToString + ")²"
                Else
                    Tampon1Ok.Text = "(" + a1.ToString + "a+" + a2.ToString + ")²"

                End If
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If


    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' Chrono's text is converted to a number, reduced by one and written back as text.
        Chrono.Text -= 1

        ' The round ends only when the countdown lands exactly on 0, so the starting value in
        ' ListView4 must be a positive whole number.
        If Chrono.Text = 0 Then

            If NiveauFait.SelectedIndex = 0 Then
                ' Both levels record the same way: the hidden expected answer goes to ReponseOk,
                ' and the user's typed answer and the expected answer are copied to the summary
                ' labels.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text

            End If
            Timer1.Stop()

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Reponse is locked so that no answer can change after time is up, and the level can
            ' be changed again.
            Reponse.Enabled = False
            NiveauFait.Enabled = True


            ' The remark and the points come from the second row of ListView4.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Time used is the starting value minus what remains. Since this runs only at 0, it
            ' always equals the full starting time.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            '\\remplir mon listview

            If ListView1.Items.Count = 0 Then

                ' Each row holds the date as item text, then 14 subitems. Both branches below
                ' build the same column order, and the file writer reads the columns by index, so
                ' any column change must be made in all three places.
                With Me.ListView1.Items.Add(DateDuJour.Text)    ' nom du listView où on ajoute les données .Items.add
                    ' On indique les sous-choix 
                    .SubItems.Add(NomUtilisateur.Text)

                    ' le reste des items 
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    ' The user's answer is turned into UTF-8 bytes and encrypted with DES in the
                    ' provider's default CBC mode with PKCS7 padding. Key and IV are the same 8
                    ' UTF-8 bytes, which is the size DES needs for both. The result is stored as
                    ' Base64.
                    Dim t As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)   '/encoder
                    Dim cleU As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim DES1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                    DES1.Key = cleU
                    DES1.IV = cleU
                    Dim T2U As System.Security.Cryptography.ICryptoTransform = DES1.CreateEncryptor()
                    ' With PKCS7 padding the ciphertext is always a whole number of 8-byte blocks,
                    ' so even an empty answer gives one block.
                    Dim chifftexteU As Byte() = T2U.TransformFinalBlock(t, 0, t.Length)
                    reponseCoder = System.Convert.ToBase64String(chifftexteU)
                    .SubItems.Add(reponseCoder)

                    ' The expected answer is encrypted the same way into the next column, so
                    ' decrypting needs the same key and IV bytes.
                    Dim tok As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)   '/encoder
                    Dim cleOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim DES2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                    DES2.Key = cleOk
                    DES2.IV = cleOk
                    Dim T2Ok As System.Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                    Dim chifftexteOk As Byte() = T2Ok.TransformFinalBlock(tok, 0, tok.Length)
                    reponseOkCoder = System.Convert.ToBase64String(chifftexteOk)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)

                End With
            Else
                ' This builds the same 14-subitem layout as the branch above.
                Dim listeItem As ListViewItem
                listeItem = ListView1.Items.Add(DateDuJour.Text)
                listeItem.SubItems.Add(NomUtilisateur.Text)
                ' le reste des items 
                listeItem.SubItems.Add(MatiereFait.Text)
                listeItem.SubItems.Add(LessonFait.Text)
                listeItem.SubItems.Add(NiveauFait.Text)
                listeItem.SubItems.Add(OperationFait.Text)

                Dim betuU As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)   '/encoder
                Dim cleU As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                DES1.Key = cleU
                DES1.IV = cleU
                Dim T2U As System.Security.Cryptography.ICryptoTransform = DES1.CreateEncryptor()
                Dim chifftexteU As Byte() = T2U.TransformFinalBlock(betuU, 0, betuU.Length)

                reponseCoder = System.Convert.ToBase64String(chifftexteU)
                listeItem.SubItems.Add(reponseCoder)


                Dim betuOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)   '/encoder
                Dim cleOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                DES2.Key = cleOk
                DES2.IV = cleOk
                Dim T2Ok As System.Security.Cryptography.ICryptoTransform = DES2.CreateEncryptor()
                Dim chifftexteOk As Byte() = T2Ok.TransformFinalBlock(betuOk, 0, betuOk.Length)

                reponseOkCoder = System.Convert.ToBase64String(chifftexteOk)
                listeItem.SubItems.Add(reponseOkCoder)

                listeItem.SubItems.Add(EnonceFait.Text)
                listeItem.SubItems.Add(ReponseEnonce.Text)
                listeItem.SubItems.Add(Observation.Text)
                listeItem.SubItems.Add(Temps.Text)
                listeItem.SubItems.Add(Point.Text)
                listeItem.SubItems.Add(Reponse2.Text)
                listeItem.SubItems.Add(Reponse2Ok.Text)
                listeItem = Nothing

            End If

            ' effacer le contenu des composants
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""

            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""


            ' This StreamWriter constructor creates or overwrites the file, so every round
            ' rewrites the whole ListView1 history, not just the new row.
            Dim writer As New System.IO.StreamWriter(textfile1)

            ' Une boucle foreach pour contenir toutes les lignes.
            Dim lvi As ListViewItem
            For Each lvi In ListView1.Items
                ' Each row becomes 15 pipe-separated fields (item text plus subitems 1 to 14). The
                ' Base64 columns can never break the split, because the Base64 alphabet has no
                ' "|".
                writer.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" _
                & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" _
                & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)


            Next
            ' Closing the writer flushes the buffered lines to disk; until then the file may be
            ' incomplete.
            writer.Close()
            BtnReponse.Enabled = False
            ' A new exercise can be requested again only after the countdown ends.
            BtnOperation.Enabled = True


        End If

    End Sub

    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        ' Any edit enables the answer button, including one that clears the box.
        BtnReponse.Enabled = True
    End Sub


End Class
