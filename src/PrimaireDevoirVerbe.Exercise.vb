Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class PrimaireDevoirVerbe
    Inherits System.Windows.Forms.Form

    Dim i As Integer
    Dim d As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String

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
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub PrimaireDevoirVerbe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")  'choisir le nom du FICHIER questionnaire a charger'
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")

        'choisir le nom du FICHIER questionnaire a charger'
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")

        'choisir le nom du FICHIER questionnaire a charger'
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        Me.Text = My.Application.Info.AssemblyName


        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt")

        NiveauFait.Items.Add("Les verbes")
        NiveauFait.Text = NiveauFait.Items(0)
        ImageRater.Visible = False ' rendre invisible les objets image
        ImageTrouver.Visible = False

        TexteRater.Visible = False ' rendre invisible les objets texte
        TexteTrouver.Visible = False

        Chrono.Visible = False  ' rendre invisible le chrono
        TempsFini.Visible = False  ' rendre invisible l'objet temps fini
        masquer.Visible = True
        BtnOperation.Enabled = False ' désactive bouton operation
        BtnReponse.Enabled = False ' désactive bouton reponse
        Reponse.Enabled = False  ' désactive l'affichage de la zone reponse
        Reste.Visible = False

        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text ' on affiche dans la barre
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        LessonFait.Text = ListView3.Items(5).SubItems(1).Text
        QuestionVerbe = ListView5.Items(i)



        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' on lance le chrono
        Dim j As Integer

        Randomize()
        j = Int(20 * Rnd()) + 0

        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = CDbl(Nombre2.Text) * j

        i = ListView5.Items.Count

        i = Int(i * Rnd()) + 0

        QuestionVerbe = ListView5.Items(i)

        OperationFait.Text = QuestionVerbe.SubItems(0).Text & QuestionVerbe.SubItems(1).Text & QuestionVerbe.SubItems(2).Text
        Tampon1Ok.Text = QuestionVerbe.SubItems(3).Text

        ImageRater.Visible = False 'rendre invisible les objets image
        ImageTrouver.Visible = False

        TexteRater.Visible = False 'rendre invisible les objets texte
        TexteTrouver.Visible = False

        TempsFini.Visible = False  'rendre invisible l'objet temps fini

        masquer.Visible = False
        Reponse.Enabled = True ' rend possible l'ecriture de reponse
        BtnOperation.Enabled = False 'rend impossible le click sur le bouton  BtnOperation
        BtnReponse.Enabled = False
        ' rend impossible le click sur le bouton   
        Chrono.Visible = True 'rendre visible le chrono
        NiveauFait.Enabled = False
        Reste.Visible = False
        ReponseOk.Text = "" 'effacer la reponse OK
        Reponse.Text = ""
    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems() As String
        Dim arlFiles As New ArrayList()
        Fill_TreeView = False
        Try
            Dim strReader As String = ""

            If Len(sPath) = 0 Then sPath = textfile1 'choisrir le nom du fichier
            sSeperator = "|"

            Dim sr As StreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details

                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Dim oItem As ListViewItem

                While 1
                    'To read an entire file in *one* line, you'd use 'str = sr.ReadToEnd'
                    'To read the file, line-by-line use the following line as condition.
                    strReader = sr.ReadLine()
                    If strReader Is Nothing Then
                        Exit While
                    Else
                        'Place splitted text into Items and move on
                        sItems = strReader.Split(sSeperator)
                        oItem = New ListViewItem(sItems)
                        ListView1.Items.Add(oItem)

                    End If
                End While
                sr.Close()
            End If

            Fill_TreeView = True
        Catch ex As Exception
        End Try

    End Function

    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems() As String
        Dim arlFiles As New ArrayList()
        Fill_TreeView2 = False
        Try
            Dim strReader As String = ""

            If Len(sPath) = 0 Then sPath = textfile2 'choisrir le nom du fichier
            sSeperator = "|"

            Dim sr As StreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details

                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Dim oItem As ListViewItem

                While 1
                    'To read an entire file in *one* line, you'd use 'str = sr.ReadToEnd'
                    'To read the file, line-by-line use the following line as condition.
                    strReader = sr.ReadLine()
                    If strReader Is Nothing Then
                        Exit While
                    Else
                        'Place splitted text into Items and move on
                        sItems = strReader.Split(sSeperator)
                        oItem = New ListViewItem(sItems)
                        ListView2.Items.Add(oItem)
                    End If
                End While
                sr.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems() As String
        Dim arlFiles As New ArrayList()
        Fill_TreeView3 = False
        Try
            Dim strReader As String = ""

            If Len(sPath) = 0 Then sPath = textfile3 'choisrir le nom du fichier
            sSeperator = "|"

            Dim sr As StreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details

                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Dim oItem As ListViewItem

                While 1
                    'To read an entire file in *one* line, you'd use 'str = sr.ReadToEnd'
                    'To read the file, line-by-line use the following line as condition.
                    strReader = sr.ReadLine()
                    If strReader Is Nothing Then
                        Exit While
                    Else
                        'Place splitted text into Items and move on
                        sItems = strReader.Split(sSeperator)
                        oItem = New ListViewItem(sItems)
                        ListView3.Items.Add(oItem)
                    End If
                End While
                sr.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try

    End Function
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems() As String
        Dim arlFiles As New ArrayList()
        Fill_TreeView4 = False
        Try
            Dim strReader As String = ""

            If Len(sPath) = 0 Then sPath = textfile4 'choisrir le nom du fichier
            sSeperator = "|"

            Dim sr As StreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details

                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Dim oItem As ListViewItem

                While 1
                    'To read an entire file in *one* line, you'd use 'str = sr.ReadToEnd'
                    'To read the file, line-by-line use the following line as condition.
                    strReader = sr.ReadLine()
                    If strReader Is Nothing Then
                        Exit While
                    Else
                        'Place splitted text into Items and move on
                        sItems = strReader.Split(sSeperator)
                        oItem = New ListViewItem(sItems)
                        ListView4.Items.Add(oItem)
                    End If
                End While
                sr.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try

    End Function
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sItems() As String
        Dim arlFiles As New ArrayList()
        Fill_TreeView5 = False
        Try
            Dim strReader As String = ""

            If Len(sPath) = 0 Then sPath = textfile5 'choisrir le nom du fichier
            sSeperator = "|"

            Dim sr As StreamReader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details

                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Dim oItem As ListViewItem

                While 1
                    'To read an entire file in *one* line, you'd use 'str = sr.ReadToEnd'
                    'To read the file, line-by-line use the following line as condition.
                    strReader = sr.ReadLine()
                    If strReader Is Nothing Then
                        Exit While
                    Else
                        'Place splitted text into Items and move on
                        sItems = strReader.Split(sSeperator)
                        oItem = New ListViewItem(sItems)
                        ListView5.Items.Add(oItem)
                    End If
                End While
                sr.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try

    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        Dim oSW As StreamWriter

        ReponseOk.Text = Tampon1Ok.Text

        EnonceFait.Text = Reponse.Text

        ReponseEnonce.Text = ReponseOk.Text

        If Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False ' le temps est visible tant que pas stope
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
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


        End If
        If Not Reponse.Text = Tampon1Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False ' le temps est visible tant que pas stope
            Reponse.Enabled = False
            Reponse2.Enabled = False


            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False


            BtnOperation.Enabled = True
            Reponse.Enabled = False
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        If ListView1.Items.Count = 0 Then
            Dim NewEntry As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            NewEntry.SubItems.Add(NomUtilisateur.Text)
            NewEntry.SubItems.Add(MatiereFait.Text)
            NewEntry.SubItems.Add(LessonFait.Text)
            NewEntry.SubItems.Add(NiveauFait.Text)
            NewEntry.SubItems.Add(OperationFait.Text)


            ' crypto reponse 
            Dim clearTextBytes, clearTextBytes2 As Byte()
            clearTextBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            'crypter votre message comme vous le souhaitez ici 
            'c'est un exemple ! 
            ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

            Dim key As Byte()


            key = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESprovider As New System.Security.Cryptography.DESCryptoServiceProvider()


            objDESprovider.Key = key
            objDESprovider.IV = key


            Dim objEncryptor As System.Security.Cryptography.ICryptoTransform = objDESprovider.CreateEncryptor()

            Dim encrypedBytes As Byte() = objEncryptor.TransformFinalBlock(clearTextBytes, 0, clearTextBytes.Length)
            'maintenant, on doit retourner les données cryptées dans une 
            'chaine de caractères. 
            reponseCoder = System.Convert.ToBase64String(encrypedBytes)
            NewEntry.SubItems.Add(reponseCoder)

            ' fin crypto 1 
            ' crypto Reponse Ok 
            clearTextBytes2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            'crypter votre message comme vous le souhaitez ici 
            'c'est un exemple ! 
            ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

            Dim key2 As Byte()
            key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim objDESprovider2 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESprovider2.Key = key2
            objDESprovider2.IV = key2
            Dim objEncryptor2 As System.Security.Cryptography.ICryptoTransform = objDESprovider2.CreateEncryptor()


            Dim encrypedBytes2 As Byte() = objEncryptor2.TransformFinalBlock(clearTextBytes2, 0, clearTextBytes2.Length)
            'maintenant, on doit retourner les données cryptées dans une 
            'chaine de caractères. 
            reponseOkCoder = System.Convert.ToBase64String(encrypedBytes2)
            NewEntry.SubItems.Add(reponseOkCoder)

            ' fin crypto reponseOK
            NewEntry.SubItems.Add(EnonceFait.Text)
            NewEntry.SubItems.Add(ReponseEnonce.Text)
            NewEntry.SubItems.Add(Observation.Text)
            NewEntry.SubItems.Add(Temps.Text)
            NewEntry.SubItems.Add(Point.Text)
            NewEntry.SubItems.Add(Reste.Text)
            NewEntry.SubItems.Add(ResteOk.Text)
            NewEntry = Nothing
        Else
            Dim NewEntry As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            NewEntry.SubItems.Add(NomUtilisateur.Text)
            NewEntry.SubItems.Add(MatiereFait.Text)
            NewEntry.SubItems.Add(LessonFait.Text)
            NewEntry.SubItems.Add(NiveauFait.Text)
            NewEntry.SubItems.Add(OperationFait.Text)

            ' crypto reponse 
            Dim clearTextBytes, clearTextBytes2 As Byte()
            clearTextBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            'crypter votre message comme vous le souhaitez ici 
            'c'est un exemple ! 
            ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

            Dim key As Byte()


            key = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim objDESprovider As New System.Security.Cryptography.DESCryptoServiceProvider()


            objDESprovider.Key = key
            objDESprovider.IV = key


            Dim objEncryptor As System.Security.Cryptography.ICryptoTransform = objDESprovider.CreateEncryptor()

            Dim encrypedBytes As Byte() = objEncryptor.TransformFinalBlock(clearTextBytes, 0, clearTextBytes.Length)
            'maintenant, on doit retourner les données cryptées dans une 
            'chaine de caractères. 
            reponseCoder = System.Convert.ToBase64String(encrypedBytes)
            NewEntry.SubItems.Add(reponseCoder)

            ' fin crypto 1 
            ' crypto Reponse Ok 
            clearTextBytes2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            'crypter votre message comme vous le souhaitez ici 
            'c'est un exemple ! 
            ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

            Dim key2 As Byte()
            key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim objDESprovider2 As New System.Security.Cryptography.DESCryptoServiceProvider
            objDESprovider2.Key = key2
            objDESprovider2.IV = key2
            Dim objEncryptor2 As System.Security.Cryptography.ICryptoTransform = objDESprovider2.CreateEncryptor()


            Dim encrypedBytes2 As Byte() = objEncryptor2.TransformFinalBlock(clearTextBytes2, 0, clearTextBytes2.Length)
            'maintenant, on doit retourner les données cryptées dans une 
            'chaine de caractères. 
            reponseOkCoder = System.Convert.ToBase64String(encrypedBytes2)
            NewEntry.SubItems.Add(reponseOkCoder)

            ' fin crypto reponseOK
            NewEntry.SubItems.Add(EnonceFait.Text)
            NewEntry.SubItems.Add(ReponseEnonce.Text)
            NewEntry.SubItems.Add(Observation.Text)
            NewEntry.SubItems.Add(Temps.Text)
            NewEntry.SubItems.Add(Point.Text)
            NewEntry.SubItems.Add(Reste.Text)
            NewEntry.SubItems.Add(ResteOk.Text)


            NewEntry = Nothing
        End If
        ' on remet la date du jour

        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text ' on affiche dans la barre
        OperationFait.Text = "" ' on efface operationfait
        Reponse.Text = "" ' on efface réponse fait
        ReponseOk.Text = "" 'on efface résultat
        EnonceFait.Text = "" ' on efface l'énoncé de l'exercice
        ReponseEnonce.Text = "" ' on efface l'énoncé de la réponse.
        Observation.Text = "" ' on efface l'observation
        Point.Text = "" ' on efface le nombre de point
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        oSW = New StreamWriter(textfile1)
        For Each X As ListViewItem In ListView1.Items

            oSW.WriteLine(X.Text & "|" & X.SubItems(1).Text & "|" & X.SubItems(2).Text & "|" & X.SubItems(3).Text & "|" & X.SubItems(4).Text & "|" & X.SubItems(5).Text & "|" & X.SubItems(6).Text & "|" & X.SubItems(7).Text & "|" & X.SubItems(8).Text & "|" & X.SubItems(9).Text & "|" & X.SubItems(10).Text & "|" & X.SubItems(11).Text & "|" & X.SubItems(12).Text & "|" & X.SubItems(13).Text & "|" & X.SubItems(14).Text)
        Next
        oSW.Close()
        BtnReponse.Enabled = False

    End Sub


    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        ' on lance le chrono
        Dim j As Integer

        Randomize()
        j = Int(20 * Rnd()) + 0

        Nombre2.Text = Int(100 * Rnd()) + 1
        Nombre1.Text = CDbl(Nombre2.Text) * j

        i = ListView5.Items.Count

        i = Int(i * Rnd()) + 0

        QuestionVerbe = ListView5.Items(i)

        OperationFait.Text = QuestionVerbe.SubItems(0).Text & QuestionVerbe.SubItems(1).Text & QuestionVerbe.SubItems(2).Text
        Tampon1Ok.Text = QuestionVerbe.SubItems(3).Text
        ImageRater.Visible = False 'rendre invisible les objets image
        ImageTrouver.Visible = False

        TexteRater.Visible = False 'rendre invisible les objets texte
        TexteTrouver.Visible = False

        TempsFini.Visible = False  'rendre invisible l'objet temps fini
        masquer.Visible = False
        BtnOperation.Enabled = False ' rend impossible le click sur le bouton  BtnOperation
        BtnReponse.Enabled = False ' rend impossible le click sur le bouton   
        Reponse.Enabled = True ' rend possible l'ecriture de reponse
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True 'rendre visible le chrono
        ReponseOk.Text = "" 'effacer la reponse OK
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        Dim oSW As StreamWriter


        Chrono.Text -= 1

        If Chrono.Text = 0 Then

            Timer1.Stop() ' on arrete le chrono à 0
            ReponseOk.Text = Tampon1Ok.Text ' on affiche la réponse ok 
            EnonceFait.Text = Reponse.Text

            ReponseEnonce.Text = ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False


            Reponse.Enabled = False ' désactive le textebox des réponses
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            If ListView1.Items.Count = 0 Then
                Dim NewEntry As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                NewEntry.SubItems.Add(NomUtilisateur.Text)
                NewEntry.SubItems.Add(MatiereFait.Text)
                NewEntry.SubItems.Add(LessonFait.Text)
                NewEntry.SubItems.Add(NiveauFait.Text)
                NewEntry.SubItems.Add(OperationFait.Text)

                ' crypto reponse 
                Dim clearTextBytes, clearTextBytes2 As Byte()
                clearTextBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                'crypter votre message comme vous le souhaitez ici 
                'c'est un exemple ! 
                ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

                Dim key As Byte()


                key = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim objDESprovider As New System.Security.Cryptography.DESCryptoServiceProvider()


                objDESprovider.Key = key
                objDESprovider.IV = key


                Dim objEncryptor As System.Security.Cryptography.ICryptoTransform = objDESprovider.CreateEncryptor()

                Dim encrypedBytes As Byte() = objEncryptor.TransformFinalBlock(clearTextBytes, 0, clearTextBytes.Length)
                'maintenant, on doit retourner les données cryptées dans une 
                'chaine de caractères. 
                reponseCoder = System.Convert.ToBase64String(encrypedBytes)
                NewEntry.SubItems.Add(reponseCoder)

                ' fin crypto 1 
                ' crypto Reponse Ok 
                clearTextBytes2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                'crypter votre message comme vous le souhaitez ici 
                'c'est un exemple ! 
                ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

                Dim key2 As Byte()
                key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider2 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDESprovider2.Key = key2
                objDESprovider2.IV = key2
                Dim objEncryptor2 As System.Security.Cryptography.ICryptoTransform = objDESprovider2.CreateEncryptor()


                Dim encrypedBytes2 As Byte() = objEncryptor2.TransformFinalBlock(clearTextBytes2, 0, clearTextBytes2.Length)
                'maintenant, on doit retourner les données cryptées dans une 
                'chaine de caractères. 
                reponseOkCoder = System.Convert.ToBase64String(encrypedBytes2)
                NewEntry.SubItems.Add(reponseOkCoder)

                ' fin crypto reponseOK
                NewEntry.SubItems.Add(EnonceFait.Text)
                NewEntry.SubItems.Add(ReponseEnonce.Text)
                NewEntry.SubItems.Add(Observation.Text)
                NewEntry.SubItems.Add(Temps.Text)
                NewEntry.SubItems.Add(Point.Text)
                NewEntry.SubItems.Add(Reste.Text)
                NewEntry.SubItems.Add(ResteOk.Text)
                NewEntry = Nothing
            Else
                Dim NewEntry As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                NewEntry.SubItems.Add(NomUtilisateur.Text)
                NewEntry.SubItems.Add(MatiereFait.Text)
                NewEntry.SubItems.Add(LessonFait.Text)
                NewEntry.SubItems.Add(NiveauFait.Text)
                NewEntry.SubItems.Add(OperationFait.Text)

                ' crypto reponse 
                Dim clearTextBytes, clearTextBytes2 As Byte()
                clearTextBytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                'crypter votre message comme vous le souhaitez ici 
                'c'est un exemple ! 
                ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

                Dim key As Byte()


                key = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim objDESprovider As New System.Security.Cryptography.DESCryptoServiceProvider()


                objDESprovider.Key = key
                objDESprovider.IV = key


                Dim objEncryptor As System.Security.Cryptography.ICryptoTransform = objDESprovider.CreateEncryptor()

                Dim encrypedBytes As Byte() = objEncryptor.TransformFinalBlock(clearTextBytes, 0, clearTextBytes.Length)
                'maintenant, on doit retourner les données cryptées dans une 
                'chaine de caractères. 
                reponseCoder = System.Convert.ToBase64String(encrypedBytes)
                NewEntry.SubItems.Add(reponseCoder)

                ' fin crypto 1 
                ' crypto Reponse Ok 
                clearTextBytes2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                'crypter votre message comme vous le souhaitez ici 
                'c'est un exemple ! 
                ' NOTE : VOUS DEVEZ RECUPERER VOTRE CLEF SECRETE ! 

                Dim key2 As Byte()
                key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider2 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDESprovider2.Key = key2
                objDESprovider2.IV = key2
                Dim objEncryptor2 As System.Security.Cryptography.ICryptoTransform = objDESprovider2.CreateEncryptor()


                Dim encrypedBytes2 As Byte() = objEncryptor2.TransformFinalBlock(clearTextBytes2, 0, clearTextBytes2.Length)
                'maintenant, on doit retourner les données cryptées dans une 
                'chaine de caractères. 
                reponseOkCoder = System.Convert.ToBase64String(encrypedBytes2)
                NewEntry.SubItems.Add(reponseOkCoder)

                ' fin crypto reponseOK
                NewEntry.SubItems.Add(EnonceFait.Text)
                NewEntry.SubItems.Add(ReponseEnonce.Text)
                NewEntry.SubItems.Add(Observation.Text)
                NewEntry.SubItems.Add(Temps.Text)
                NewEntry.SubItems.Add(Point.Text)
                NewEntry.SubItems.Add(Reste.Text)
                NewEntry.SubItems.Add(ResteOk.Text)


                NewEntry = Nothing
            End If
            ' on remet la date du jour

            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text ' on affiche dans la barre
            OperationFait.Text = "" ' on efface operationfait
            Reponse.Text = "" ' on efface réponse fait
            ReponseOk.Text = "" 'on efface résultat
            EnonceFait.Text = "" ' on efface l'énoncé de l'exercice
            ReponseEnonce.Text = "" ' on efface l'énoncé de la réponse.
            Observation.Text = "" ' on efface l'observation
            Point.Text = "" ' on efface le nombre de point
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            oSW = New StreamWriter(textfile1)
            For Each X As ListViewItem In ListView1.Items

                oSW.WriteLine(X.Text & "|" & X.SubItems(1).Text & "|" & X.SubItems(2).Text & "|" & X.SubItems(3).Text & "|" & X.SubItems(4).Text & "|" & X.SubItems(5).Text & "|" & X.SubItems(6).Text & "|" & X.SubItems(7).Text & "|" & X.SubItems(8).Text & "|" & X.SubItems(9).Text & "|" & X.SubItems(10).Text & "|" & X.SubItems(11).Text & "|" & X.SubItems(12).Text & "|" & X.SubItems(13).Text & "|" & X.SubItems(14).Text)
            Next
            oSW.Close()
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub


    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
