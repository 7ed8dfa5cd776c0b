Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class FC1DevoirFacto
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one factorisation question for the level chosen in NiveauFait: index 0 (level 1) or
    ''' index 1 (level 2). The question text goes into OperationFait and the expected answer into
    ''' the hidden Tampon1Ok. It then starts the Timer1 countdown, and Timer1_Tick logs the result
    ''' when the time runs out. Any other index leaves the form untouched.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'DEVOIR DE FACTORISATION niveaux 1 - 2 (k à z) 
        Dim F As String
        Dim G As String
        Dim K As Integer
        Dim L As Integer
        Dim M As Integer
        Dim T As Integer
        ' New String(2) {} creates three slots, indices 0 to 2. The sign tables below only fill
        ' slots 0 and 1, so a random index of 0 or 1 always picks "-" or "+".
        Dim ligne1() As String = New String(2) {}
        Dim ligne1Det() As String = New String(2) {}
        Dim ligne2() As String = New String(2) {}
        Dim ligne3() As String = New String(2) {}
        Dim ligne4() As String = New String(2) {}
        ' Four slots, of which only 0 to 2 are filled, with "P", "Q" and "F".
        Dim Membres() As String = New String(3) {}
        Dim A2 As Integer
        Dim B2 As Integer
        Dim C2 As Integer
        Dim D2 As Integer
        Dim E2 As Integer
        Dim signe As Integer
        Dim signe4 As Integer
        Dim signe5 As Integer
        Dim signe6 As Integer
        Dim signe7 As Integer
        Dim coefficienta As Integer
        Dim coefficientb As Integer
        Dim coefficientc As Integer
        Dim ligne11 As String
        Dim ligne22 As String
        Dim ligne33 As String
        Dim ligne44 As String
        Dim MG As String
        Dim MD As String

        '##########################################
        '############### NIVEAU 1 #################
        '##########################################

        If (Me.NiveauFait.SelectedIndex = 0) = True Then 'DEVOIR DE FCT NIVEAU 1 (k à z)

            'ANNONCE DE L'EXERCICE 1 EN HAUT DE LA PAGE NIVEAU_1
            Me.Timer1.Start()

            'TEMPS MAX LISTVIEW4 VERS CHRONO DU PROGRAMME
            Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text

            'RANDOMISER
            Randomize()
            ' K, L, M, signe4 and signe are still 0 here because they are fresh locals, so each
            ' table gets "-" at index 0 and "+" at index 1.
            ligne1(K + 0) = "-"
            ligne1(K + 1) = "+"
            ligne1Det(L + 0) = "-"
            ligne1Det(L + 1) = "+"
            ligne2(signe4 + 0) = "-"
            ligne2(signe4 + 1) = "+"
            ligne3(M + 0) = "-"
            ligne3(M + 1) = "+"
            ligne4(signe + 0) = "-"
            ligne4(signe + 1) = "+"
            ' T is also still 0 here, so Membres receives P, Q and F at indices 0, 1 and 2.
            Membres(T + 0) = "P"
            Membres(T + 1) = "Q"
            Membres(T + 2) = "F"

            '______________________________________________________

            ' QUESTION DU NOMBRE G=(x AVEC UN SIGNE) * (y AVEC UN SIGNE)
            '______________________________________________________

            ' GENERATION DU NOMBRE G

            Randomize()
            ' Int(20 * Rnd()) gives 0 to 19, so A2 ranges from 1 to 20. B2, C2 and D2 use 10 and
            ' range from 1 to 10.
            A2 = CType(Int((20 * Rnd()) + 0) + 1, Integer) 'X1
            B2 = CType(Int((10 * Rnd()) + 0) + 1, Integer) 'Y1
            C2 = CType(Int((10 * Rnd()) + 0) + 1, Integer) ' X2
            D2 = CType(Int((10 * Rnd()) + 0) + 1, Integer) ' Y2

            ' Doubling before adding 1 makes E2 odd, from 1 to 39. Level 1 then uses E2 + 2 and E2
            ' + 3, which are consecutive and share no factor. For example, E2 = 5 gives 7 and 8.
            E2 = CType(Int((20 * Rnd()) + 0) * 2 + 1, Integer) 'K

            coefficienta = CType(Int((10 * Rnd()) + 0) + 1, Integer)


            '______________________________________________________

            ' CHOIX DES SIGNES DES PARENTHESES AVEC UN IF RAND AVEC K
            '______________________________________________________


            K = K + 1
            ' Only the second assignment counts: each index becomes a random 0 or 1, choosing "-"
            ' or "+" in its table.
            K = CType(Int((2 * Rnd()) + 0), Integer)
            L = L + 1
            L = CType(Int((2 * Rnd()) + 0), Integer)
            M = M + 1
            M = CType(Int((2 * Rnd()) + 0), Integer)
            signe4 = signe4 + 1
            signe4 = CType(Int((2 * Rnd()) + 0), Integer)
            signe5 = signe5 + 1
            signe5 = CType(Int((2 * Rnd()) + 0), Integer)
            T = T + 1
            ' In level 1, T is drawn from 0 to 2.
            T = CType(Int((3 * Rnd()) + 0), Integer)

            F = ligne1(K) + A2.ToString
            G = ligne1Det(L) + " " + B2.ToString 'deja des entiers en +/- 10
            ligne11 = ligne2(signe4) + " " + C2.ToString
            ligne22 = ligne3(signe5) + " " + D2.ToString

            ' These strings carry an explicit sign, such as "-7" or "+3". They are shown as is in
            ' the question and turned back into numbers with Int() when the answer is computed.
            ligne33 = ligne1(K) + A2.ToString
            ligne44 = ligne1Det(L) + B2.ToString
            MG = ligne2(signe4) + C2.ToString
            MD = ligne3(signe5) + D2.ToString

            ' ligne3(M) chooses the form of the level 1 exercise. "+" gives a common-factor
            ' expression in a and b, and "-" gives a sum or difference of two products that share
            ' a first bracket.
            If ligne3(M) = "+" Then
                ' With A2 = 3, E2 = 5, K giving "+" and signe4 giving "-", the question is "+21a -
                ' 24b" and the expected answer is "3(7a-8b)". ligne1 holds the same signs as
                ' ligne2, so indexing it with signe4 works.
                Me.OperationFait.Text = ligne1(K) + (A2 * (E2 + 2)).ToString + "a " + ligne1(signe4) + " " + (A2 * (E2 + 3)).ToString + "b"

                If ligne1(K) = "+" And ligne1(signe4) = "+" Then
                    Me.Tampon1Ok.Text = A2.ToString + "(" + (E2 + 2).ToString + "a+" + (E2 + 3).ToString + "b)"
                End If
                ' When A2 is factored out with a minus sign, the sign inside the bracket flips:
                ' "-21a - 24b" becomes "-3(7a+8b)".
                If ligne1(K) = "-" And ligne1(signe4) = "-" Then
                    Me.Tampon1Ok.Text = "-" + A2.ToString + "(" + (E2 + 2).ToString + "a+" + (E2 + 3).ToString + "b)"
                End If
                If ligne1(K) = "+" And ligne1(signe4) = "-" Then
                    Me.Tampon1Ok.Text = A2.ToString + "(" + (E2 + 2).ToString + "a-" + (E2 + 3).ToString + "b)"
                End If
                If ligne1(K) = "-" And ligne1(signe4) = "+" Then
                    Me.Tampon1Ok.Text = "-" + A2.ToString + "(" + (E2 + 2).ToString + "a-" + (E2 + 3).ToString + "b)"
                End If
            End If

            ' Here both terms share the bracket (ligne33 x ligne44 y), and ligne1(K) decides
            ' whether the second product is added or subtracted.
            If ligne3(M) = "-" Then

                ' With ligne33 "+2", ligne44 "-3", MG "+5", MD "+4" and K "+", the question reads
                ' "(+2x -3y)(+5x +4y) + (+2x -3y)(-3x +5y)".
                Me.OperationFait.Text = "(" + ligne33.ToString + "x " + ligne44.ToString + "y)(" + MG.ToString + "x " + MD.ToString + "y) " + ligne1(K).ToString + " (" + ligne33.ToString + "x " + ligne44.ToString + "y)(" + ligne44.ToString + "x " + MG.ToString + "y)"

                If ligne1(K) = "+" Then
                    ' The second brackets are added term by term: (MG + ligne44)x and (MD + MG)y.
                    ' In the example this gives 2x + 9y, so the answer is "(+2x-3y)(2x+9y)". A "+"
                    ' is written before y only when its coefficient is positive, because a
                    ' negative ToString already carries "-".
                    If Int(MD) + (Int(MG)) > 0 Then
                        Me.Tampon1Ok.Text = "(" + ligne33.ToString + "x" + ligne44.ToString + "y)(" + (Int(MG) + (Int(ligne44))).ToString + "x+" + (Int(MD) + (Int(MG))).ToString + "y)"
                    End If
                    If Int(MD) + (Int(MG)) <= 0 Then
                        Me.Tampon1Ok.Text = "(" + ligne33.ToString + "x" + ligne44.ToString + "y)(" + (Int(MG) + (Int(ligne44))).ToString + "x" + (Int(MD) + (Int(MG))).ToString + "y)"
                    End If
                End If
                ' The subtracted case takes the differences instead. In the same example, 5 - (-3)
                ' = 8 and 4 - 5 = -1, which gives "(+2x-3y)(8x-1y)".
                If ligne1(K) = "-" Then
                    If Int(MD) - (Int(MG)) > 0 Then
                        Me.Tampon1Ok.Text = "(" + ligne33.ToString + "x" + ligne44.ToString + "y)(" + (Int(MG) - (Int(ligne44))).ToString + "x+" + (Int(MD) - (Int(MG))).ToString + "y)"
                    Else
                        Me.Tampon1Ok.Text = "(" + ligne33.ToString + "x" + ligne44.ToString + "y)(" + (Int(MG) - (Int(ligne44))).ToString + "x" + (Int(MD) - (Int(MG))).ToString + "y)"

                    End If
                End If

            End If

            '_____________________________________________________

            ' FIN DU AVEC K - COLLECTE LES DONNEES AVEC LISTVIEW1
            '_____________________________________________________

            ImageRater.Visible = False
            ' Hides the verdict and solution controls from the previous question.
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
            ' BtnOperation stays disabled until Timer1_Tick re-enables it when time is up.
            ' BtnReponse stays disabled until Reponse_TextChanged fires on the student's typing.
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

        '##########################################
        '############### NIVEAU 2 #################
        '##########################################

        If (Me.NiveauFait.SelectedIndex = 1) = True Then 'DEVOIR DE FCT NIVEAU 2 (a à j)

            'ANNONCE DE L'EXERCICE 2 EN HAUT DE LA PAGE NIVEAU_1
            Me.Timer1.Start()

            'TEMPS MAX LISTVIEW4 VERS CHRONO DU PROGRAMME
            Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text

            'RANDOMISER
            Randomize()
            ' The same sign-table setup as level 1; the indices are still 0 at this point.
            ligne1(K + 0) = "-"
            ligne1(K + 1) = "+"
            ligne1Det(L + 0) = "-"
            ligne1Det(L + 1) = "+"
            ligne2(signe4 + 0) = "-"
            ligne2(signe4 + 1) = "+"
            ligne3(M + 0) = "-"
            ligne3(M + 1) = "+"
            ligne4(signe + 0) = "-"
            ligne4(signe + 1) = "+"
            Membres(T + 0) = "P"
            Membres(T + 1) = "Q"
            Membres(T + 2) = "F"

            '______________________________________________________

            ' QUESTION DU NOMBRE G=(x AVEC UN SIGNE) * (y AVEC UN SIGNE)
            '______________________________________________________

            ' GENERATION DU NOMBRE G

            Randomize()
            ' The same draws as level 1: A2 from 1 to 20, B2 from 1 to 10.
            A2 = CType(Int((20 * Rnd()) + 0) + 1, Integer) 'X1
            B2 = CType(Int((10 * Rnd()) + 0) + 1, Integer) 'Y1
            C2 = CType(Int((10 * Rnd()) + 0) + 1, Integer) ' X2
            D2 = CType(Int((10 * Rnd()) + 0) + 1, Integer) ' Y2

            E2 = CType(Int((20 * Rnd()) + 0) * 2 + 1, Integer) 'K

            coefficienta = CType(Int((10 * Rnd()) + 0) + 1, Integer)


            '______________________________________________________

            ' CHOIX DES SIGNES DES PARENTHESES AVEC UN IF RAND AVEC K
            '______________________________________________________


            K = K + 1
            K = CType(Int((2 * Rnd()) + 0), Integer)
            L = L + 1
            L = CType(Int((2 * Rnd()) + 0), Integer)
            M = M + 1
            M = CType(Int((2 * Rnd()) + 0), Integer)
            signe4 = signe4 + 1
            signe4 = CType(Int((2 * Rnd()) + 0), Integer)
            signe5 = signe5 + 1
            signe5 = CType(Int((2 * Rnd()) + 0), Integer)
            ' Here T ranges from 1 to 3 and selects one of the three question types below.
            T = CType(Int((3 * Rnd()) + 0) + 1, Integer) 'tire le type de calcul A ou B ou C

            F = ligne1(K) + A2.ToString
            G = ligne1Det(L) + " " + B2.ToString 'deja des entiers en +/- 10
            ligne11 = ligne2(signe4) + " " + C2.ToString
            ligne22 = ligne3(signe5) + " " + D2.ToString

            ' These signed strings are computed again as in level 1, but the level 2 questions
            ' below only use A2, B2 and ligne1(K).
            ligne33 = ligne1(K) + A2.ToString
            ligne44 = ligne1Det(L) + B2.ToString
            MG = ligne2(signe4) + C2.ToString
            MD = ligne3(signe5) + D2.ToString

            'CREE ET AFFICHE A² ET B² 
            If T = 1 Then
                ' A difference of squares. With A2 = 3, B2 = 4 and "-", the question is "9a² - 16"
                ' and the answer is "(3a-4)(3a+4)". With "+" the expected answer is the word
                ' "impossible".
                Me.OperationFait.Text = "" + (A2 * A2).ToString + "a² " + ligne1(K).ToString + " " + (B2 * B2).ToString

                If ligne1(K) = "-" Then
                    Me.Tampon1Ok.Text = "(" + A2.ToString + "a-" + B2.ToString + ")(" + A2.ToString + "a+" + B2.ToString + ")"
                Else
                    Me.Tampon1Ok.Text = "impossible"
                End If
            End If

            'CREE ET AFFICHE SI TEXTE DEJA FACTORISE DE TYPE MULT_1
            If T = 2 Then
                ' The same as type 1 with a leading coefficient of 1: "a² - 16" gives
                ' "(a-4)(a+4)".
                Me.OperationFait.Text = "a² " + ligne1(K).ToString + " " + (B2 * B2).ToString

                If ligne1(K) = "-" Then
                    Me.Tampon1Ok.Text = "(a-" + B2.ToString + ")(a+" + B2.ToString + ")"
                Else
                    Me.Tampon1Ok.Text = "impossible"
                End If
            End If

            'CREE ET AFFICHE SI TEXTE DEJA FACTORISE DE TYPE MULT_2
            'CREE ET AFFICHE A² ET B² ET 2AB
            If T = 3 Then
                ' A perfect square. With A2 = 3 and B2 = 4 the middle term is 2·3·4 = 24, so "9a²
                ' - 24a + 16" expects "(3a-4)²". The last term is always written with "+".
                Me.OperationFait.Text = "" + (A2 * A2).ToString + "a² " + ligne1(K).ToString + " " + (2 * A2 * B2).ToString + "a + " + (B2 * B2).ToString


                If ligne1(K) = "-" Then
                    Me.Tampon1Ok.Text = "(" + A2.ToString + "a-" + B2.ToString + ")²"
                Else
                    Me.Tampon1Ok.Text = "(" + A2.ToString + "a+" + B2.ToString + ")²"
                End If

            End If


            '_____________________________________________________

            ' FIN DU AVEC K - COLLECTE LES DONNEES AVEC LISTVIEW1
            '_____________________________________________________

            ImageRater.Visible = False
            ' Unlike level 1, this branch also makes both buttons visible and clears Reponse2 and
            ' Reponse2Ok.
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

    ''' <summary>
    ''' Runs the countdown started by BtnOperation_Click. When Chrono reaches 0 it reveals the
    ''' expected answer, appends a row to ListView1 and rewrites the whole log file from ListView1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'PARTIE PROGRAMMATION POUR LE REMPLISSAGE AUTO DU FICHIER TXT VIA VB.NET
        Dim sw As StreamWriter 'declaration du fichier txt

        ' Chrono holds text, and VB's implicit conversions turn it into a number, subtract 1 and
        ' store it back as text. Starting from "60", the block below runs on the sixtieth tick.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then

            'DOIT ETRE ICI POUR METTRE AUTOMATIQUE LES BONNES REPONSES
            'EXO1
            If (Me.NiveauFait.SelectedIndex = 0) = True Then
                ' EnonceFait takes the typed answer and ReponseEnonce the expected answer; both
                ' are logged beside their encrypted copies. The two level branches do the same
                ' thing.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Me.Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If
            'EXO2
            If (Me.NiveauFait.SelectedIndex = 1) = True Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Me.Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If


            ' Stopping here keeps Chrono at 0 so this block does not run again until the next
            ' question restarts the timer.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True



            ' ListView4 acts as a settings table: row 0, column 2 is the time limit, and row 1
            ' supplies the observation text and the points.
            Observation.Text = Me.ListView4.Items(1).SubItems(0).Text
            Point.Text = Me.ListView4.Items(1).SubItems(1).Text
            ' Time used is the limit minus the remaining time. Since Chrono is 0 here, this always
            ' equals the full limit, for example "60".
            Temps.Text = Me.ListView4.Items(0).SubItems(2).Text - Chrono.Text

            'SI LISTVIEW1 EST VIDE ON DIFFERENCIE L'ECRITURE DES DONNEES  DU ELSE 
            If ListView1.Items.Count = 0 Then

                'On remplit la 1ere ligne de la listview1
                Dim item As ListViewItem = ListView1.Items.Add(Me.DateDuJour.Text) 'attention - le premier est en .text suivants en .subitems.add

                ' Both branches append a row with the same 15 columns: date, user, subject,
                ' lesson, level, question, encrypted answer, encrypted expected answer,
                ' EnonceFait, ReponseEnonce, observation, time, points, Reponse2 and Reponse2Ok.
                item.SubItems.Add(Me.NomUtilisateur.Text)
                item.SubItems.Add(Me.MatiereFait.Text)
                item.SubItems.Add(Me.LessonFait.Text)
                item.SubItems.Add(Me.NiveauFait.Text)
                item.SubItems.Add(Me.OperationFait.Text)

                'ON CODE LA REPONSE AVANT DE L'ENVOYER DANS LISTVIEW1

                ' Code the string to a byte array.
                Dim Msg() As Byte = Encoding.UTF8.GetBytes(Me.Reponse.Text)

                ' The 8-character ASCII literal yields exactly 8 UTF-8 bytes, which is the key and
                ' block size DES requires, so it can serve as both Key and IV.
                Dim Key() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New DESCryptoServiceProvider
                Dim Encrypt As ICryptoTransform

                ' Mode and padding are left at the library defaults, CBC and PKCS7. Even an empty
                ' answer produces one full 8-byte block, which is 12 Base64 characters.
                DES.Key = Key
                DES.IV = Key
                Encrypt = DES.CreateEncryptor

                ' TransformFinalBlock encrypts the whole message in one call, adding the padding.
                Dim Resultat() As Byte = Encrypt.TransformFinalBlock(Msg, 0, Msg.Length)
                reponseCoder = Convert.ToBase64String(Resultat)

                ' reponseCoder and reponseOkCoder are form fields, so they keep the last encrypted
                ' values after this handler returns.
                item.SubItems.Add(reponseCoder)

                'La réponse Ok
                Dim Msg2() As Byte = Encoding.UTF8.GetBytes(Me.ReponseOk.Text)

                Dim Key2() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim DES2 As New DESCryptoServiceProvider
                Dim Encrypt2 As ICryptoTransform

                DES2.Key = Key2
                DES2.IV = Key2
                Encrypt2 = DES2.CreateEncryptor

                Dim Resultat2() As Byte = Encrypt2.TransformFinalBlock(Msg2, 0, Msg2.Length)
                reponseOkCoder = Convert.ToBase64String(Resultat2)

                ' The expected answer goes through the same key and IV, so equal plain texts give
                ' equal Base64 strings in the log.
                item.SubItems.Add(reponseOkCoder)

                'ON FINIT DE REMPLIR LISTVIEW1
                item.SubItems.Add(Me.EnonceFait.Text)
                ' The remaining columns are filled in the same order the file-writing loop reads
                ' them, subitems 8 to 14.
                item.SubItems.Add(Me.ReponseEnonce.Text)
                item.SubItems.Add(Me.Observation.Text)
                item.SubItems.Add(Me.Temps.Text)
                item.SubItems.Add(Me.Point.Text)
                item.SubItems.Add(Me.Reponse2.Text)
                item.SubItems.Add(Me.Reponse2Ok.Text)

                'On termine le remplissage en affectant nothing
                item = Nothing


            Else

                'Si listview1 a déjà des données en colonne 0, on le détecte et on remplit à la prochaine ligne 

                Dim item1 As ListViewItem = ListView1.Items.Add(Me.DateDuJour.Text)

                ' Same layout as the first-row branch, so every row has subitems 1 to 14 for the
                ' writer loop.
                item1.SubItems.Add(Me.NomUtilisateur.Text)
                item1.SubItems.Add(Me.MatiereFait.Text)
                item1.SubItems.Add(Me.LessonFait.Text)
                item1.SubItems.Add(Me.NiveauFait.Text)
                item1.SubItems.Add(Me.OperationFait.Text)

                'ON CODE LA REPONSE AVANT DE L'ENVOYER

                ' Code the string to a byte array.
                Dim Msg1() As Byte = Encoding.UTF8.GetBytes(Me.Reponse.Text)

                ' Same encryption as in the branch above.
                Dim Key1() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim DES1 As New DESCryptoServiceProvider
                Dim Encrypt1 As ICryptoTransform

                DES1.Key = Key1
                DES1.IV = Key1
                Encrypt1 = DES1.CreateEncryptor

                Dim Resultat1() As Byte = Encrypt1.TransformFinalBlock(Msg1, 0, Msg1.Length)
                reponseCoder = Convert.ToBase64String(Resultat1)

                item1.SubItems.Add(reponseCoder)

                'La réponse Ok
                Dim Msg3() As Byte = Encoding.UTF8.GetBytes(Me.ReponseOk.Text)

                Dim Key3() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim DES3 As New DESCryptoServiceProvider
                Dim Encrypt3 As ICryptoTransform

                DES3.Key = Key3
                DES3.IV = Key3
                Encrypt3 = DES3.CreateEncryptor

                Dim Resultat3() As Byte = Encrypt3.TransformFinalBlock(Msg3, 0, Msg3.Length)
                reponseOkCoder = Convert.ToBase64String(Resultat3)

                item1.SubItems.Add(reponseOkCoder)

                'ON FINIT DE REMPLIR LISTVIEW1
                item1.SubItems.Add(Me.EnonceFait.Text)
                item1.SubItems.Add(Me.ReponseEnonce.Text)
                item1.SubItems.Add(Me.Observation.Text)
                item1.SubItems.Add(Me.Temps.Text)
                item1.SubItems.Add(Me.Point.Text)
                item1.SubItems.Add(Me.Reponse2.Text)
                item1.SubItems.Add(Me.Reponse2Ok.Text)

                'On termine le remplissage en affectant nothing
                item1 = Nothing

            End If

            'PREPARE POUR LA PROCHAIN REPONSE
            DateDuJour.Text = DateTime.Now
            ' NomUtilisateur is refilled from the Login field of the Identification form's default
            ' instance.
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


            'BOUCLE POUR ECRIRE LES DONNEES DANS LE FICHIER AVEC PATH
            sw = New StreamWriter(textfile1)

            ' StreamWriter(textfile1) replaces the file's contents, so each timeout rewrites the
            ' entire ListView1 history, one pipe-separated line per row. Base64 contains no "|",
            ' so the encrypted columns cannot shift the fields.
            Dim itm As ListViewItem
            For Each itm In Me.ListView1.Items


                ' Reads subitems 1 to 14 by index, which depends on every row having been built
                ' with all 15 columns above.
                sw.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)

            Next

            ' Closing flushes the buffered lines to disk and releases the file before the next
            ' rewrite.
            sw.Close()

            'On defile les boutons qui ce sont trouver oppressés inutilemen
            BtnReponse.Enabled = False
            ' Lets the student request the next question only after the current one has been
            ' logged.
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any edit to Reponse enables BtnReponse, which BtnOperation_Click disabled when the question
    ''' started.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        Me.BtnReponse.Enabled = True
    End Sub


End Class
