Imports System.IO
Imports System.Security.Cryptography

Partial Public Class C1DevoirPastTense
    Inherits System.Windows.Forms.Form




    Private Sub C1DevoirPastTense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")


        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") Then Me.Close() : Return


        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|") Then Me.Close() : Return


        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|") Then Me.Close() : Return


        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPastTense.txt", "|") Then Me.Close() : Return

        NiveauFait.Items.Add("Past Tense")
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

        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        MatiereFait.Text = ListView2.Items(2).SubItems(0).Text
        LessonFait.Text = ListView3.Items(4).SubItems(2).Text

        EnglishQuestionDevoirPastTense = ListView5.Items(i)


        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()

        Dim Y As Integer = Int(20 * (Rnd() + 0))


        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Y


        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))

        EnglishQuestionDevoirPastTense = ListView5.Items(i)


        OperationFait.Text = EnglishQuestionDevoirPastTense.SubItems(0).Text & EnglishQuestionDevoirPastTense.SubItems(1).Text

        Tampon1Ok.Text = EnglishQuestionDevoirPastTense.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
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


    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim a() As String

        ' A new string array is being created with hold the data 
        Dim slist As New ArrayList()

        Fill_TreeView = False

        Try

            Dim line As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"


            Dim IO_File As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView1
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do

                    ' Specifying the above created string is the input 

                    line = IO_File.ReadLine()

                    ' Checking if the line read from the file is not 

                    ' empty ie. not EOF 

                    If Not (line Is Nothing) Then

                        ' the split function seperates the string into an array

                        a = line.Split(sSeperator)

                        ' The user is listing the contents of a into the node 

                        ' it is the subitem

                        Dim lvi As New ListViewItem(a)

                        ' Fill the listview with the items of the array

                        ListView1.Items.Add(lvi)

                    End If

                    ' Looping the code till the EODF is reached 

                Loop Until line Is Nothing

                IO_File.Close()

            End If
            ' Returns true after successful execution 

            Fill_TreeView = True

        Catch ex As Exception

        End Try


    End Function


    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim a() As String

        ' A new string array is being created with hold the data 
        Dim slist As New ArrayList()

        Fill_TreeView2 = False

        Try

            Dim line As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"


            Dim IO_File As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView2
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do

                    ' Specifying the above created string is the input 

                    line = IO_File.ReadLine()

                    ' Checking if the line read from the file is not 

                    ' empty ie. not EOF 

                    If Not (line Is Nothing) Then

                        ' the split function seperates the string into an array

                        a = line.Split(sSeperator)

                        ' The user is listing the contents of a into the node 

                        ' it is the subitem

                        Dim lvi As New ListViewItem(a)

                        ' Fill the listview with the items of the array

                        ListView2.Items.Add(lvi)

                    End If

                    ' Looping the code till the EODF is reached 

                Loop Until line Is Nothing

                IO_File.Close()

            End If
            ' Returns true after successful execution 

            Fill_TreeView2 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Function


    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim a() As String

        ' A new string array is being created with hold the data 
        Dim slist As New ArrayList()

        Fill_TreeView3 = False

        Try

            Dim line As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"


            Dim IO_File As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView3
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do

                    ' Specifying the above created string is the input 

                    line = IO_File.ReadLine()

                    ' Checking if the line read from the file is not 

                    ' empty ie. not EOF 

                    If Not (line Is Nothing) Then

                        ' the split function seperates the string into an array

                        a = line.Split(sSeperator)

                        ' The user is listing the contents of a into the node 

                        ' it is the subitem

                        Dim lvi As New ListViewItem(a)

                        ' Fill the listview with the items of the array

                        ListView3.Items.Add(lvi)

                    End If

                    ' Looping the code till the EODF is reached 

                Loop Until line Is Nothing

                IO_File.Close()

            End If
            ' Returns true after successful execution 

            Fill_TreeView3 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Function


    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim a() As String

        ' A new string array is being created with hold the data 
        Dim slist As New ArrayList()

        Fill_TreeView4 = False

        Try

            Dim line As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"


            Dim IO_File As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView4
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do

                    ' Specifying the above created string is the input 

                    line = IO_File.ReadLine()

                    ' Checking if the line read from the file is not 

                    ' empty ie. not EOF 

                    If Not (line Is Nothing) Then

                        ' the split function seperates the string into an array

                        a = line.Split(sSeperator)

                        ' The user is listing the contents of a into the node 

                        ' it is the subitem

                        Dim lvi As New ListViewItem(a)

                        ' Fill the listview with the items of the array

                        ListView4.Items.Add(lvi)

                    End If

                    ' Looping the code till the EODF is reached 

                Loop Until line Is Nothing

                IO_File.Close()

            End If
            ' Returns true after successful execution 

            Fill_TreeView4 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Function


    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim a() As String

        ' A new string array is being created with hold the data 
        Dim slist As New ArrayList()

        Fill_TreeView5 = False

        Try

            Dim line As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"


            Dim IO_File As New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                With ListView5
                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                End With

                Do

                    ' Specifying the above created string is the input 

                    line = IO_File.ReadLine()

                    ' Checking if the line read from the file is not 

                    ' empty ie. not EOF 

                    If Not (line Is Nothing) Then

                        ' the split function seperates the string into an array

                        a = line.Split(sSeperator)

                        ' The user is listing the contents of a into the node 

                        ' it is the subitem

                        Dim lvi As New ListViewItem(a)

                        ' Fill the listview with the items of the array

                        ListView5.Items.Add(lvi)

                    End If

                    ' Looping the code till the EODF is reached 

                Loop Until line Is Nothing

                IO_File.Close()

            End If
            ' Returns true after successful execution 

            Fill_TreeView5 = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Function

    'resultatEleve


    'Bouton réponse
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        ReponseOk.Text = Tampon1Ok.Text

        EnonceFait.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text & EnglishQuestionDevoirPastTense.SubItems(2).Text & Reponse.Text
        ReponseEnonce.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text & EnglishQuestionDevoirPastTense.SubItems(2).Text & ReponseOk.Text

        If Reponse.Text = Tampon1Ok.Text Then


            'image bonne réponse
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

            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text

            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        If Not (Reponse.Text = Tampon1Ok.Text) Then

            'image mauvaise réponse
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
            Reponse.Enabled = False

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        'Enregistrment du résultat de l'élève

        If ListView1.Items.Count = 0 Then

            With ListView1.Items.Add(DateDuJour.Text)

                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                'sauvegarde réelle
                Dim clearBytess As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' CLé secrete, elle doit comprendre 8 chiffre

                Dim cleSecreee As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                ' Créer un fournisseur DES

                Dim desProvidereer As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                'attribuer la clé au cryptage et décryptage
                desProvidereer.Key = cleSecreee
                desProvidereer.IV = cleSecreee

                ' Créer un encryptor

                Dim encryptoree As ICryptoTransform = desProvidereer.CreateEncryptor
                ' réaliser le cryptage

                Dim messageCryptees As Byte() = encryptoree.TransformFinalBlock(clearBytess, 0, clearBytess.Length)

                ' passer en base64string

                reponseCoder = Convert.ToBase64String(messageCryptees)
                .SubItems.Add(reponseCoder)


                'sauvegarde réelle
                Dim clearBytesOkss As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' CLé secrete, elle doit comprendre 8 chiffre

                Dim cleSecreees As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                ' Créer un fournisseur DES

                Dim desProvidereers As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                'attribuer la clé au cryptage et décryptage
                desProvidereers.Key = cleSecreees
                desProvidereers.IV = cleSecreees

                ' Créer un encryptor

                Dim encryptoress As ICryptoTransform = desProvidereers.CreateEncryptor
                ' réaliser le cryptage

                Dim messageCryptees2 As Byte() = encryptoress.TransformFinalBlock(clearBytesOkss, 0, clearBytesOkss.Length)

                ' passer en base64string

                reponseOkCoder = Convert.ToBase64String(messageCryptees2)
                .SubItems.Add(reponseOkCoder)

                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)

                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)

                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)

            End With
        Else

            With ListView1.Items.Add(DateDuJour.Text)

                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                'sauvegarde réelle
                Dim clearBytess As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' CLé secrete, elle doit comprendre 8 chiffre

                Dim cleSecreee As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                ' Créer un fournisseur DES

                Dim desProvidereer As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                'attribuer la clé au cryptage et décryptage
                desProvidereer.Key = cleSecreee
                desProvidereer.IV = cleSecreee

                ' Créer un encryptor

                Dim encryptoree As ICryptoTransform = desProvidereer.CreateEncryptor
                ' réaliser le cryptage

                Dim messageCryptees As Byte() = encryptoree.TransformFinalBlock(clearBytess, 0, clearBytess.Length)

                ' passer en base64string

                reponseCoder = Convert.ToBase64String(messageCryptees)
                .SubItems.Add(reponseCoder)


                'sauvegarde réelle
                Dim clearBytesOkss As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' CLé secrete, elle doit comprendre 8 chiffre

                Dim cleSecreees As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                ' Créer un fournisseur DES

                Dim desProvidereers As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                'attribuer la clé au cryptage et décryptage
                desProvidereers.Key = cleSecreees
                desProvidereers.IV = cleSecreees

                ' Créer un encryptor

                Dim encryptoress As ICryptoTransform = desProvidereers.CreateEncryptor
                ' réaliser le cryptage

                Dim messageCryptees2 As Byte() = encryptoress.TransformFinalBlock(clearBytesOkss, 0, clearBytesOkss.Length)

                ' passer en base64string

                reponseOkCoder = Convert.ToBase64String(messageCryptees2)
                .SubItems.Add(reponseOkCoder)

                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)

                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)

                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)

            End With
        End If
        DateDuJour.Text = Date.Now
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

        Using sw As StreamWriter = New StreamWriter(textfile1)

            For Each lvi As ListViewItem In ListView1.Items

                sw.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)

            Next
        End Using


        BtnReponse.Enabled = False
    End Sub

    'Bouton operation
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Randomize()

        Dim Y As Integer = Int(20 * (Rnd() + 0))


        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        Nombre1.Text = Nombre2.Text * Y


        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))

        EnglishQuestionDevoirPastTense = ListView5.Items(i)


        OperationFait.Text = EnglishQuestionDevoirPastTense.SubItems(0).Text & EnglishQuestionDevoirPastTense.SubItems(1).Text

        Tampon1Ok.Text = EnglishQuestionDevoirPastTense.SubItems(3).Text

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False

        Reponse.Enabled = True
        Reste.Enabled = True

        NiveauFait.Enabled = False

        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub

    'Temp
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Chrono.Text -= 1

        If Chrono.Text = 0 Then
            Timer1.Stop()

            'image mauvaise réponse
            ReponseOk.Text = Tampon1Ok.Text


            EnonceFait.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text & EnglishQuestionDevoirPastTense.SubItems(2).Text & Reponse.Text
            ReponseEnonce.Text = EnglishQuestionDevoirPastTense.SubItems(1).Text & EnglishQuestionDevoirPastTense.SubItems(2).Text & ReponseOk.Text

            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False


            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            If ListView1.Items.Count = 0 Then

                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    'sauvegarde réelle
                    Dim clearBytess As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                    ' CLé secrete, elle doit comprendre 8 chiffre

                    Dim cleSecreee As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    ' Créer un fournisseur DES

                    Dim desProvidereer As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                    'attribuer la clé au cryptage et décryptage
                    desProvidereer.Key = cleSecreee
                    desProvidereer.IV = cleSecreee

                    ' Créer un encryptor

                    Dim encryptoree As ICryptoTransform = desProvidereer.CreateEncryptor
                    ' réaliser le cryptage

                    Dim messageCryptees As Byte() = encryptoree.TransformFinalBlock(clearBytess, 0, clearBytess.Length)

                    ' passer en base64string

                    reponseCoder = Convert.ToBase64String(messageCryptees)
                    .SubItems.Add(reponseCoder)


                    'sauvegarde réelle
                    Dim clearBytesOkss As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                    ' CLé secrete, elle doit comprendre 8 chiffre

                    Dim cleSecreees As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    ' Créer un fournisseur DES

                    Dim desProvidereers As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                    'attribuer la clé au cryptage et décryptage
                    desProvidereers.Key = cleSecreees
                    desProvidereers.IV = cleSecreees

                    ' Créer un encryptor

                    Dim encryptoress As ICryptoTransform = desProvidereers.CreateEncryptor
                    ' réaliser le cryptage

                    Dim messageCryptees2 As Byte() = encryptoress.TransformFinalBlock(clearBytesOkss, 0, clearBytesOkss.Length)

                    ' passer en base64string

                    reponseOkCoder = Convert.ToBase64String(messageCryptees2)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)

                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)

                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)

                End With
            Else

                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    'sauvegarde réelle
                    Dim clearBytess As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                    ' CLé secrete, elle doit comprendre 8 chiffre

                    Dim cleSecreee As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    ' Créer un fournisseur DES

                    Dim desProvidereer As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                    'attribuer la clé au cryptage et décryptage
                    desProvidereer.Key = cleSecreee
                    desProvidereer.IV = cleSecreee

                    ' Créer un encryptor

                    Dim encryptoree As ICryptoTransform = desProvidereer.CreateEncryptor
                    ' réaliser le cryptage

                    Dim messageCryptees As Byte() = encryptoree.TransformFinalBlock(clearBytess, 0, clearBytess.Length)

                    ' passer en base64string

                    reponseCoder = Convert.ToBase64String(messageCryptees)
                    .SubItems.Add(reponseCoder)


                    'sauvegarde réelle
                    Dim clearBytesOkss As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                    ' CLé secrete, elle doit comprendre 8 chiffre

                    Dim cleSecreees As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    ' Créer un fournisseur DES

                    Dim desProvidereers As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                    'attribuer la clé au cryptage et décryptage
                    desProvidereers.Key = cleSecreees
                    desProvidereers.IV = cleSecreees

                    ' Créer un encryptor

                    Dim encryptoress As ICryptoTransform = desProvidereers.CreateEncryptor
                    ' réaliser le cryptage

                    Dim messageCryptees2 As Byte() = encryptoress.TransformFinalBlock(clearBytesOkss, 0, clearBytesOkss.Length)

                    ' passer en base64string

                    reponseOkCoder = Convert.ToBase64String(messageCryptees2)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)

                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)

                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)

                End With
            End If
            DateDuJour.Text = Date.Now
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

            Using sw As StreamWriter = New StreamWriter(textfile1)

                For Each lvi As ListViewItem In ListView1.Items

                    sw.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)

                Next
            End Using

            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    'btn activable
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
